Namespace ASP
    ' A aplicação, que Global.asax declara.
    Public Class _global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
