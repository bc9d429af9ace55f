' Hands each request for reports/add.aspx (see web.config) a fresh instance of the precompiled page.
Namespace __ASP
    Public Class AddPageHandlerFactory
        Implements System.Web.IHttpHandlerFactory

        Public Function GetHandler(ByVal context As System.Web.HttpContext, ByVal requestType As String, ByVal url As String, ByVal pathTranslated As String) As System.Web.IHttpHandler Implements System.Web.IHttpHandlerFactory.GetHandler
            Return FastObjectFactory_app_web_add_aspx_dfa151d5.Create_ASP_reports_add_aspx()
        End Function

        Public Sub ReleaseHandler(ByVal handler As System.Web.IHttpHandler) Implements System.Web.IHttpHandlerFactory.ReleaseHandler
        End Sub
    End Class
End Namespace
