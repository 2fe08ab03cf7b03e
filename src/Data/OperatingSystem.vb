Namespace Passwordstate

    Public Class OperatingSystem

        ''' <summary>
        ''' The OperatingSystem of each operating system of the host type ("" for every host type)
        ''' whose name contains NameFilter, ordered by name so that equal names stand together.
        ''' </summary>
        Public Shared Function QueryOperatingSystems(ByVal HostTypeID As String, ByVal NameFilter As String) As DataTable
            Return Database.Query("SELECT OperatingSystem FROM OperatingSystems WHERE (@p0 = '' OR HostTypeID = @p0) AND instr(OperatingSystem, @p1) > 0 ORDER BY OperatingSystem", HostTypeID, NameFilter)
        End Function

    End Class

End Namespace
