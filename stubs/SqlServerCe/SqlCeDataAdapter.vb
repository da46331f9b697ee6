' Stands in for SQL Server Compact's SqlCeDataAdapter over SQLite (Mono.Data.Sqlite):
' DbDataAdapter does Fill and Update through the commands.
Imports System.Data.Common

Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Unlike SQL Server Compact's adapter, this has no constructors taking a command and no
    ''' RowUpdating or RowUpdated events.
    ''' </summary>
    Public NotInheritable Class SqlCeDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand As SqlCeCommand
            Get
                Return CType(MyBase.SelectCommand, SqlCeCommand)
            End Get
            Set(value As SqlCeCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As SqlCeCommand
            Get
                Return CType(MyBase.InsertCommand, SqlCeCommand)
            End Get
            Set(value As SqlCeCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As SqlCeCommand
            Get
                Return CType(MyBase.UpdateCommand, SqlCeCommand)
            End Get
            Set(value As SqlCeCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As SqlCeCommand
            Get
                Return CType(MyBase.DeleteCommand, SqlCeCommand)
            End Get
            Set(value As SqlCeCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
