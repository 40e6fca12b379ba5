' Stand-in for the hospital program's sign-in, which is not part of this project: it takes a store counter,
' keeps it in the session as the real sign-in does, and goes on to the GRN search page.
Public Class SignIn
    Implements Web.IHttpHandler, Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements Web.IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As Web.HttpContext) Implements Web.IHttpHandler.ProcessRequest
        Dim storeCounter As String = context.Request.Form("StoreCounter")
        If String.IsNullOrEmpty(storeCounter) Then
            context.Response.Write("<html><body><form method=""post"">Store counter <input name=""StoreCounter"" /> <input type=""submit"" value=""Sign in"" /></form></body></html>")
        Else
            context.Session("StoreCounter") = storeCounter
            context.Response.Redirect("~/PharmacyStore/GRNSearch.aspx")
        End If
    End Sub
End Class
