Imports System.Web
Imports System.Web.UI
Imports System.Web.SessionState

Partial Class help
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
	
	Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		
	End Sub
	Public Sub HelpLinks()
		For Each item As System.Web.Routing.Route In System.Web.Routing.RouteTable.Routes
			' The host and the application path make the site base, so route "orders/{*pathInfo}"
			' becomes base + "/orders/help", shown as the link text too.
			Dim link As String = HttpUtility.HtmlEncode(HttpContext.Current.Request.Url.GetLeftPart(UriPartial.Authority) & HttpContext.Current.Request.ApplicationPath.TrimEnd("/"c) & "/" & item.Url.Replace("{*pathInfo}","") & "help")
			Response.write("<a target=""_blank"" href="""& link & """>"& link & "</a><br>" & vbCrLf & vbtab)
		Next
	End Sub
End Class
