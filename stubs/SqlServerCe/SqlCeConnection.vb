' Stands in for SQL Server Compact's SqlCeConnection over SQLite (Mono.Data.Sqlite).
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeConnection
        Inherits DbConnection

        Friend ReadOnly Inner As New SqliteConnection()
        Private _connectionString As String = String.Empty

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, String.Empty)
            End Set
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return FileName()
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This reports SQLite's version, not SQL Server Compact's.
                Return Inner.ServerVersion
            End Get
        End Property

        ' Like SQL Server Compact, a missing database file is an error, not a new empty file.
        Public Overrides Sub Open()
            ' Only Data Source is passed on; other keys such as Password are dropped, while SQL
            ' Server Compact uses them.
            Inner.ConnectionString = "Data Source=" & FileName() & ";FailIfMissing=True"
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' The isolation level asked for is ignored here, while SQL Server Compact applies it to
        ''' the transaction.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return New SqlCeTransaction(Me, Inner.BeginTransaction())
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New SqlCeCommand() With {.Connection = Me}
        End Function

        ' The file named by Data Source, with |DataDirectory| expanded as SQL Server Compact does and
        ' the backslashes of "|DataDirectory|\Fib.sdf" taken as path separators.
        Private Function FileName() As String
            Dim builder As New DbConnectionStringBuilder() With {.ConnectionString = _connectionString}
            Dim source As Object = Nothing
            If Not builder.TryGetValue("Data Source", source) Then Return String.Empty
            Dim name As String = CStr(source).Replace("\"c, Path.DirectorySeparatorChar)
            Const Macro As String = "|DataDirectory|"
            If name.StartsWith(Macro, StringComparison.OrdinalIgnoreCase) Then
                Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                name = Path.Combine(folder, name.Substring(Macro.Length).TrimStart(Path.DirectorySeparatorChar))
            End If
            Return name
        End Function
    End Class

End Namespace
