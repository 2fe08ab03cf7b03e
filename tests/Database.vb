Imports System.Data.Common

''' <summary>The started site's database (APP_DATABASE), where each test puts its own rows.</summary>
Public Module Database

    Private ReadOnly Factory As DbProviderFactory = DbProviderFactories.GetFactory("Mono.Data.Sqlite")

    ''' <summary>Runs SQL with the values as @p0, @p1, ...; answers the first column of the first row.</summary>
    Public Function Sql(text As String, ParamArray values As Object()) As Object
        Using connection = Factory.CreateConnection()
            connection.ConnectionString = "Data Source=" & Environment.GetEnvironmentVariable("APP_DATABASE")
            connection.Open()
            Using command = connection.CreateCommand()
                command.CommandText = text
                For i = 0 To values.Length - 1
                    Dim parameter = command.CreateParameter()
                    parameter.ParameterName = "@p" & i
                    parameter.Value = If(values(i), DBNull.Value)
                    command.Parameters.Add(parameter)
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Password passwordID in list passwordID, with a script of the same ID.</summary>
    Public Sub AddPassword(passwordID As Integer)
        Sql("INSERT INTO PasswordLists (PasswordListID, PasswordList, TreePath) VALUES (@p0, 'List', '\Lists\List' || @p0)", passwordID)
        Sql("INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName) VALUES (@p0, @p0, 'Title ' || @p0, 'account' || @p0)", passwordID)
        Sql("INSERT INTO Scripts (ScriptID, ScriptName, ImageFileName, DependencyType) VALUES (@p0, 'Script ' || @p0, 'service.png', 'Windows Service')", passwordID)
    End Sub

    Public Sub AddHost(hostID As Integer, name As String, hostTypeID As Integer, operatingSystem As String, databaseServerType As String,
                       Optional port As Integer = 1, Optional unmanaged As Integer = 0, Optional siteID As Integer = 0)
        Sql("INSERT INTO Hosts (HostID, HostName, HostTypeID, OperatingSystem, DatabaseServerType, RemoteConnectionPortNumber, Unmanaged, SiteID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
            hostID, name, hostTypeID, operatingSystem, databaseServerType, port, unmanaged, siteID)
    End Sub

    ''' <summary>A task of the password, with the password's script, shown as dependency name "dep-" + name.</summary>
    Public Sub AddTask(passwordID As Integer, name As String, hostID As Object, orderIndex As Integer)
        Sql("INSERT INTO ResetTasks (PasswordID, ScriptID, HostID, DependencyName, OrderIndex) VALUES (@p0, @p0, @p1, 'dep-' || @p2, @p3)", passwordID, hostID, name, orderIndex)
    End Sub

End Module
