Imports System.Web.Routing

Namespace ASP
    ' The name that help.aspx.designer.vb gives the site's application class.
    Public Class global_asax
        Inherits System.Web.HttpApplication

        Protected Sub Application_Start()
            RouteTable.Routes.Add(New Route("orders/{*pathInfo}", New StopRoutingHandler()))
        End Sub
    End Class
End Namespace
