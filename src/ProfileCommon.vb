' The profile class that ASP.NET generates for a web site project.
Public Class ProfileCommon
    Inherits System.Web.Profile.ProfileBase
End Class
