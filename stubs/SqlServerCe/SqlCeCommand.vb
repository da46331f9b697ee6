' Stands in for SQL Server Compact's SqlCeCommand over SQLite (Mono.Data.Sqlite).
' SQLite reads the adapters' [brackets] and @p1 parameters as they are.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeCommand
        Inherits DbCommand

        Private ReadOnly _inner As New SqliteCommand()
        Private ReadOnly _parameters As New SqlCeParameterCollection(_inner.Parameters)
        Private _connection As SqlCeConnection
        Private _transaction As SqlCeTransaction

        Public Shadows Property Connection As SqlCeConnection
            Get
                Return _connection
            End Get
            Set(value As SqlCeConnection)
                _connection = value
                _inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                Connection = CType(value, SqlCeConnection)
            End Set
        End Property

        Public Shadows Property Transaction As SqlCeTransaction
            Get
                Return _transaction
            End Get
            Set(value As SqlCeTransaction)
                _transaction = value
                _inner.Transaction = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                Transaction = CType(value, SqlCeTransaction)
            End Set
        End Property

        ' What the adapters add to; DbDataAdapter sees the SQLite parameters behind it.
        Public Shadows ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                ' DbCommand.Parameters, and so DbDataAdapter, sees the SQLite collection here, not
                ' the SqlCeParameterCollection that Parameters returns; in SQL Server Compact both
                ' are one SqlCeParameterCollection.
                Return _inner.Parameters
            End Get
        End Property

        Public Overrides Property CommandText As String
            Get
                Return _inner.CommandText
            End Get
            Set(value As String)
                _inner.CommandText = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _inner.CommandType
            End Get
            Set(value As CommandType)
                _inner.CommandType = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _inner.CommandTimeout
            End Get
            Set(value As Integer)
                _inner.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _inner.UpdatedRowSource
            End Get
            Set(value As UpdateRowSource)
                _inner.UpdatedRowSource = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean

        Public Overrides Function ExecuteNonQuery() As Integer
            Return _inner.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return _inner.ExecuteScalar()
        End Function

        ''' <summary>
        ''' This gives SQLite's reader, where SQL Server Compact gives a SqlCeDataReader.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return _inner.ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' This gives a SQLite parameter, where SQL Server Compact gives a SqlCeParameter.
        ''' </summary>
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return _inner.CreateParameter()
        End Function

        Public Overrides Sub Prepare()
            _inner.Prepare()
        End Sub

        Public Overrides Sub Cancel()
            _inner.Cancel()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
