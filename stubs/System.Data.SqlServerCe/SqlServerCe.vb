' Stand-in for SQL Server Compact's System.Data.SqlServerCe, which no package registry serves here.
' It holds only the members PaymentTracker calls and hands the work on to Mono.Data.Sqlite, so the
' database is an SQLite file at the path the connection string names.
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' SQL Server's getdate(), which the given SQL calls. It returns the current time as a DateTime,
    ''' which Mono.Data.Sqlite writes as text in the same form as the dates it stores, so the date
    ''' comparisons hold.
    ''' </summary>
    <SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class GetDateFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Return DateTime.Now
        End Function
    End Class

    Public Class SqlCeConnection
        Friend ReadOnly Connection As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(GetDateFunction))
        End Sub

        Public Sub New(connectionString As String)
            Connection = New SqliteConnection(connectionString)
        End Sub
    End Class

    Public Class SqlCeEngine
        Private ReadOnly ConnectionString As String

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' SQLite creates the database file the first time a connection to it opens.
        ''' </summary>
        Public Sub CreateDatabase()
            Using database As New SqliteConnection(ConnectionString)
                database.Open()
            End Using
        End Sub
    End Class

    Public Class SqlCeCommand
        Friend ReadOnly Command As SqliteCommand

        ''' <summary>
        ''' SQL Server Compact's identity column becomes SQLite's self-numbering INTEGER PRIMARY KEY.
        ''' </summary>
        Public Sub New(commandText As String, connection As SqlCeConnection)
            Command = New SqliteCommand(commandText.Replace(" IDENTITY(1,1)", ""), connection.Connection)
        End Sub

        Friend Sub New(command As SqliteCommand)
            Me.Command = command
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return New SqlCeParameterCollection(Command.Parameters)
            End Get
        End Property
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly Parameters As SqliteParameterCollection

        Friend Sub New(parameters As SqliteParameterCollection)
            Me.Parameters = parameters
        End Sub

        Public Sub AddWithValue(parameterName As String, value As Object)
            Parameters.AddWithValue(parameterName, value)
        End Sub
    End Class

    Public Class SqlCeDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(selectCommand As SqlCeCommand)
            Adapter = New SqliteDataAdapter(selectCommand.Command)
        End Sub

        Public WriteOnly Property UpdateCommand As SqlCeCommand
            Set(value As SqlCeCommand)
                Adapter.UpdateCommand = value.Command
            End Set
        End Property

        Public Function Fill(dataSet As DataSet) As Integer
            Return Adapter.Fill(dataSet)
        End Function

        Public Function Update(dataSet As DataSet) As Integer
            Return Adapter.Update(dataSet)
        End Function
    End Class

    Public Class SqlCeCommandBuilder
        Private ReadOnly Builder As SqliteCommandBuilder

        Public Sub New(adapter As SqlCeDataAdapter)
            Builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub

        Public Function GetUpdateCommand() As SqlCeCommand
            Return New SqlCeCommand(Builder.GetUpdateCommand())
        End Function
    End Class

End Namespace
