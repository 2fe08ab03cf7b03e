Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewdependencies_aspx

    '''<summary>
    '''Head1 control.
    '''</summary>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead

    '''<summary>
    '''litHead control.
    '''</summary>
    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''Image2 control.
    '''</summary>
    Protected WithEvents Image2 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''HostName control.
    '''</summary>
    Protected WithEvents HostName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''SearchButton control.
    '''</summary>
    Protected WithEvents SearchButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''BackButton control.
    '''</summary>
    Protected WithEvents BackButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkScriptButton control.
    '''</summary>
    Protected WithEvents LinkScriptButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GridActions control.
    '''</summary>
    Protected WithEvents GridActions As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''RecentyActivityImage control.
    '''</summary>
    Protected WithEvents RecentyActivityImage As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''ClearFilterButton control.
    '''</summary>
    Protected WithEvents ClearFilterButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GridActions3 control.
    '''</summary>
    Protected WithEvents GridActions3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''form1 control.
    '''</summary>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm
End Class
End Namespace
