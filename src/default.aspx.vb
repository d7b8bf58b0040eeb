' Sets the home page title and, on a first load with no "mobile" query key, redirects mobile
' browsers to the mobile home page.
Imports System.Web.UI
Imports MinoLix.Web
Imports System.Configuration
Imports MinoLix.Web.UI

Partial Class _Default
    Inherits MinoLix.Web.UI.BasePage
    Implements System.Web.SessionState.IRequiresSessionState


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Page.Title = ConfigurationManager.AppSettings("WebSiteName") + "Home Page"

        ' The presence of a "mobile" query key, whatever its value, skips detection and lets
        ' mobile visitors stay here.
        If Not Page.IsPostBack AndAlso Request.QueryString("mobile") Is Nothing Then

            ' Checks the built-in browser capability first; DeviceDetector runs only if that check
            ' fails and a User-Agent header is present.
            If CBool(Me.Request.Browser("IsMobileDevice")) Then
                Response.Redirect("~/mobile/default.aspx")
            ElseIf Request.Headers("User-Agent") IsNot Nothing AndAlso _
                 New DeviceDetector().IsMobileDevice(Me.Request.UserAgent) Then
                Response.Redirect("~/mobile/default.aspx")
            End If

        End If

    End Sub
End Class
