' The application class that the page's ApplicationInstance property names (there is no Global.asax).
Namespace ASP
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
