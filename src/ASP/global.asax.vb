Namespace ASP

    ' The site's application class, which the page's ApplicationInstance property casts to.
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class

End Namespace
