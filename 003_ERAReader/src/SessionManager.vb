''' <summary>
''' Values kept in the user's ASP.NET session. LoginID is the user named by the "uname" query string
''' when the claim page first loads; the pages log and audit under it.
''' </summary>
Public Class SessionManager
    Public Shared Property LoginID As String
        Get
            Return CStr(HttpContext.Current.Session("LoginID"))
        End Get
        Set(value As String)
            HttpContext.Current.Session("LoginID") = value
        End Set
    End Property
End Class
