' Stand-in for the commercial Telerik UI for ASP.NET AJAX, which no registry serves here: the three
' controls that the add-report page builds, handing their work on to ASP.NET's own.
Public Class RadScriptManager
    Inherits System.Web.UI.ScriptManager
End Class

Public Class RadAjaxManager
    Inherits System.Web.UI.Control
End Class

Public Class RadAjaxPanel
    Inherits System.Web.UI.WebControls.Panel
End Class
