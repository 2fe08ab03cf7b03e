Imports Telerik.Web.UI

Namespace Passwordstate

    ''' <summary>
    ''' A grid's page size, kept per signed-in user, grid and screen resolution. "0" means all
    ''' records on one page.
    ''' </summary>
    Public Class GridSetting

        ''' <summary>Stores PageSizeValue, or "0" while the grid shows all records on one page.</summary>
        Public Shared Sub SaveGridSettings(ByVal GridName As String, ByVal ScreenResolution As String, ByVal Grid As RadGrid, ByVal PageSizeValue As String)
            Database.Execute("INSERT OR REPLACE INTO GridSettings (UserID, GridName, ScreenResolution, PageSize) VALUES (@p0, @p1, @p2, @p3)",
                             HttpContext.Current.Session("UserID"), GridName, ScreenResolution, If(Grid.AllowPaging, PageSizeValue, "0"))
        End Sub

        ''' <summary>Applies the stored page size to the grid; with none stored the grid stays as built.</summary>
        Public Shared Sub LoadGridSettings(ByVal GridName As String, ByVal ScreenResolution As String, ByVal Grid As RadGrid)
            Dim result As DataTable = Database.Query("SELECT PageSize FROM GridSettings WHERE UserID = @p0 AND GridName = @p1 AND ScreenResolution = @p2",
                                                     HttpContext.Current.Session("UserID"), GridName, ScreenResolution)
            If result.Rows.Count = 0 Then
                Return
            End If
            Dim PageSize As String = result.Rows(0)("PageSize").ToString()
            If PageSize = "0" Then
                Grid.AllowPaging = False
            Else
                Grid.AllowPaging = True
                Grid.PageSize = CInt(PageSize)
            End If
        End Sub

    End Class

End Namespace
