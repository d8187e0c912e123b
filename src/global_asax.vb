Namespace Global.ASP
    ' The site's application class, the type of Manos.ApplicationInstance.
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
