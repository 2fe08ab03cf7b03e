Imports System.Data.Common

Namespace Passwordstate

    ''' <summary>
    ''' Runs SQL against the application's database, the connection string "Database" in web.config.
    ''' Values are passed as the parameters @p0, @p1, ... in order.
    ''' </summary>
    Friend Module Database

        ''' <summary>
        ''' This is read once, when the module is first used. Without a "Database" connection string
        ''' the next line throws, and every Database call then fails with a
        ''' TypeInitializationException.
        ''' </summary>
        Private ReadOnly Setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("Database")
        Private ReadOnly Factory As DbProviderFactory = DbProviderFactories.GetFactory(Setting.ProviderName)

        Private Function CreateCommand(ByVal Connection As DbConnection, ByVal Sql As String, ByVal Values() As Object) As DbCommand
            Dim Command As DbCommand = Connection.CreateCommand()
            Command.CommandText = Sql
            ' Values are bound by position: the value at index i becomes @p{i}, so Execute("...
            ' WHERE HostID = @p0", id) binds id. The SQL may name a placeholder several times or
            ' out of order, as Host.ReportHeartbeat does.
            For i As Integer = 0 To Values.Length - 1
                Dim Parameter As DbParameter = Command.CreateParameter()
                Parameter.ParameterName = "@p" & i
                Parameter.Value = If(Values(i), DBNull.Value)
                Command.Parameters.Add(Parameter)
            Next
            Return Command
        End Function

        Private Function OpenConnection() As DbConnection
            Dim Connection As DbConnection = Factory.CreateConnection()
            Connection.ConnectionString = Setting.ConnectionString
            Connection.Open()
            Return Connection
        End Function

        Friend Function Query(ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
            Dim result As New DataTable
            ' Each call opens its own connection, and the Using closes it, also on an exception.
            ' No transaction spans two calls, so the delete and the audit insert in
            ' ResetTask.DeleteResetTask commit separately.
            Using Connection As DbConnection = OpenConnection(), Command As DbCommand = CreateCommand(Connection, Sql, Values)
                Dim Adapter As DbDataAdapter = Factory.CreateDataAdapter()
                Adapter.SelectCommand = Command
                Adapter.Fill(result)
            End Using
            Return result
        End Function

        Friend Function Execute(ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
            Using Connection As DbConnection = OpenConnection(), Command As DbCommand = CreateCommand(Connection, Sql, Values)
                Return Command.ExecuteNonQuery()
            End Using
        End Function

    End Module

End Namespace
