Imports System.Net.Sockets

Namespace Passwordstate

    Public Class Host

        ''' <summary>
        ''' Whether a TCP connection to the host name and port opens within three seconds.
        ''' </summary>
        Public Shared Function HostOnline(ByVal HostName As String, ByVal PortNumber As String) As Boolean
            Using Client As New TcpClient()
                Try
                    ' Wait(3000) gives False if the connect is still pending after three seconds.
                    ' A refused connect faults the task, so Wait throws, and a PortNumber that
                    ' CInt cannot convert throws too; both end in the Catch as False.
                    Return Client.ConnectAsync(HostName, CInt(PortNumber)).Wait(3000) AndAlso Client.Connected
                Catch ex As Exception
                    Return False
                End Try
            End Using
        End Function

        Public Shared Sub ReportSuccessfulHeartbeat(ByVal HostID As String)
            ' "G" writes the server's local date and time in the current culture's general format.
            ReportHeartbeat(HostID, True, "Heartbeat successful at " & Date.Now.ToString("G"))
        End Sub

        Public Shared Sub ReportFailedHeartbeat(ByVal HostID As String)
            ReportHeartbeat(HostID, False, "Heartbeat failed at " & Date.Now.ToString("G") & ": the host did not accept a connection on its remote connection port.")
        End Sub

        Private Shared Sub ReportHeartbeat(ByVal HostID As String, ByVal Status As Boolean, ByVal Message As String)
            ' HostID binds to @p0, though it comes last in the SQL.
            Database.Execute("UPDATE Hosts SET HeartbeatStatus = @p1, HeartbeatMessage = @p2 WHERE HostID = @p0", HostID, Status, Message)
        End Sub

    End Class

End Namespace
