' Stand-in for the hospital system's sign-in service, which is not part of this page and is not
' rebuilt here. It puts the store counter it is given (?counter=...) into the session and sends the
' user on to the indent authorisation page.
Public Class SignInStub
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("StoreCounter") = context.Request("counter")
        context.Response.Redirect("~/PharmacyStore/PORequestAuthorization.aspx")
    End Sub

End Class
