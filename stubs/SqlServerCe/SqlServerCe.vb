' Stand-in for Microsoft SQL Server Compact (System.Data.SqlServerCe), which needs Windows DLLs and is
' not to be had here. It keeps the members the suite calls and hands the work on to SQLite
' (Mono.Data.Sqlite): the .SDF files the programs open are SQLite files.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Inherits DbConnection

        Friend ReadOnly Inner As New SqliteConnection()
        Private text As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' The programs name the file with Windows separators ("<folder>\LORMETRA.SDF"); SQLite opens
        ' its path as written, so they become this system's. A missing file is an error, as in SQL CE.
        Public Overrides Property ConnectionString As String
            Get
                Return text
            End Get
            Set(value As String)
                text = If(value, "")
                Inner.ConnectionString = text.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True"
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Inner.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Inner.ChangeDatabase(databaseName)
        End Sub

        ''' <summary>
        ''' Returns SQLite's transaction object rather than a SqlCeTransaction, which the real
        ''' provider returns. A cast of the result to SqlCeTransaction fails with this stub.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return Inner.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New SqlCeCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    Public Class SqlCeCommand
        Inherits DbCommand

        Private ReadOnly inner As New SqliteCommand()
        Private owner As SqlCeConnection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As SqlCeConnection)
            inner.CommandText = commandText
            DbConnection = connection
        End Sub

        Public Shadows ReadOnly Property Parameters As New SqlCeParameterCollection(inner.Parameters)

        Public Overrides Property CommandText As String
            Get
                Return inner.CommandText
            End Get
            Set(value As String)
                inner.CommandText = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return inner.CommandTimeout
            End Get
            Set(value As Integer)
                inner.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return inner.CommandType
            End Get
            Set(value As CommandType)
                inner.CommandType = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return inner.UpdatedRowSource
            End Get
            Set(value As UpdateRowSource)
                inner.UpdatedRowSource = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return owner
            End Get
            Set(value As DbConnection)
                owner = DirectCast(value, SqlCeConnection)
                inner.Connection = If(owner Is Nothing, Nothing, owner.Inner)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return inner.Parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return inner.Transaction
            End Get
            Set(value As DbTransaction)
                inner.Transaction = DirectCast(value, SqliteTransaction)
            End Set
        End Property

        Public Overrides Sub Cancel()
            inner.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            inner.Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return inner.CreateParameter()
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return inner.ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return inner.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return inner.ExecuteScalar()
        End Function

    End Class

    ''' <summary>
    ''' This stub has only AddWithValue. The real SqlCeParameterCollection is a complete
    ''' DbParameterCollection with Add, Clear, Count and indexers.
    ''' </summary>
    Public Class SqlCeParameterCollection

        Private ReadOnly inner As SqliteParameterCollection

        Friend Sub New(inner As SqliteParameterCollection)
            Me.inner = inner
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As DbParameter
            Return inner.AddWithValue(parameterName, value)
        End Function

    End Class

    ''' <summary>
    ''' This stub keeps only the select command and two constructors. The real SqlCeDataAdapter also
    ''' takes a connection string in a constructor and has typed Insert, Update and Delete commands.
    ''' </summary>
    Public Class SqlCeDataAdapter
        Inherits DbDataAdapter

        Public Sub New(selectCommand As SqlCeCommand)
            MyBase.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As SqlCeConnection)
            Me.New(New SqlCeCommand(selectCommandText, selectConnection))
        End Sub

        Public Shadows Property SelectCommand As SqlCeCommand
            Get
                Return DirectCast(MyBase.SelectCommand, SqlCeCommand)
            End Get
            Set(value As SqlCeCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

    End Class

End Namespace
