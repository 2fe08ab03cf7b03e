' Stand-in for the commercial Telerik UI for ASP.NET AJAX suite (not served by any registry here):
' only the members the page uses. Postbacks are full, so the AJAX settings are held and do nothing.
Namespace Telerik.Web.UI

    ''' <summary>Derives from ASP.NET's script manager, as the real one does, so startup scripts render.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>A plain control: its render delegate writes its content.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>A div around its children; not a naming container.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property ClientEvents As New AjaxClientEvents
        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class AjaxClientEvents
        Public Property OnRequestStart As String
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
    End Class

    Public Class AjaxSettingsCollection
        Inherits Collection(Of AjaxSetting)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits Collection(Of AjaxUpdatedControl)
    End Class

    Public Enum AnimationType
        OutQuint
    End Enum

    Public Class AnimationSettings
        Public Property Type As AnimationType
        Public Property Duration As Integer
    End Class

End Namespace

Namespace Telerik.Web

    Public NotInheritable Class SkinRegistrar
        ''' <summary>The web resource URL of the named image, as ASP.NET's resource handler serves it.</summary>
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, resourceName As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, resourceName)
        End Function
    End Class

End Namespace
