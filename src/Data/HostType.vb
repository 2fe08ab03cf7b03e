Namespace Passwordstate

    Public Class HostType

        ''' <summary>
        ''' HostTypeID and HostType of the host types with the given IDs, by name; empty IDs, as in
        ''' New String() {""}, ask for every host type.
        ''' </summary>
        Public Shared Function QueryHostTypes(ByVal HostTypeIDs() As String) As DataTable
            Dim IDs() As Object = HostTypeIDs.Where(Function(ID) ID <> "").ToArray()
            If IDs.Length = 0 Then
                Return Database.Query("SELECT HostTypeID, HostType FROM HostTypes ORDER BY HostType")
            End If
            Dim Placeholders As String = String.Join(", ", IDs.Select(Function(ID, i) "@p" & i))
            Return Database.Query("SELECT HostTypeID, HostType FROM HostTypes WHERE HostTypeID IN (" & Placeholders & ") ORDER BY HostType", IDs)
        End Function

    End Class

End Namespace
