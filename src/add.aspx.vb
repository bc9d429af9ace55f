Partial Public Class reports_add
    Inherits System.Web.UI.Page
End Class
