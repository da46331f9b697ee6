' Stands in for SQL Server Compact's SqlCeParameter over SQLite (Mono.Data.Sqlite): each one
' holds the SQLite parameter that the command runs with.
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeParameter

        Friend ReadOnly Inner As SqliteParameter

        ' The constructor of the generated adapters. Size, precision and scale mean nothing to SQLite.
        Public Sub New(parameterName As String, dbType As SqlDbType, size As Integer, direction As ParameterDirection,
                       isNullable As Boolean, precision As Byte, scale As Byte, sourceColumn As String,
                       sourceVersion As DataRowVersion, value As Object)
            Inner = New SqliteParameter(parameterName, ToDbType(dbType), size, sourceColumn, sourceVersion) With {
                .Direction = direction, .IsNullable = isNullable, .Value = value}
        End Sub

        Public Property Value As Object
            Get
                Return Inner.Value
            End Get
            Set(value As Object)
                Inner.Value = value
            End Set
        End Property

        ' Decimal goes to SQLite as a floating-point number: Mono.Data.Sqlite would write it as text
        ' in the current culture (a decimal comma in some).
        Private Shared Function ToDbType(type As SqlDbType) As DbType
            Select Case type
                Case SqlDbType.Int : Return DbType.Int32
                Case SqlDbType.SmallInt : Return DbType.Int16
                Case SqlDbType.Bit : Return DbType.Boolean
                Case SqlDbType.Real : Return DbType.Single
                Case SqlDbType.Float, SqlDbType.Decimal : Return DbType.Double
                Case Else : Return DbType.String
            End Select
        End Function
    End Class

    Public NotInheritable Class SqlCeParameterCollection

        Private ReadOnly _inner As SqliteParameterCollection
        Private ReadOnly _items As New List(Of SqlCeParameter)

        Friend Sub New(inner As SqliteParameterCollection)
            _inner = inner
        End Sub

        Public Function Add(value As SqlCeParameter) As SqlCeParameter
            _items.Add(value)
            _inner.Add(value.Inner)
            Return value
        End Function

        Default Public ReadOnly Property Item(index As Integer) As SqlCeParameter
            Get
                Return _items(index)
            End Get
        End Property
    End Class

End Namespace
