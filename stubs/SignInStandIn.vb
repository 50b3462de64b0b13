' Stand-in for the larger site's sign-in, which is not part of this repository.
' It puts the user code and hospital code named in web.config's appSettings into the
' session, as the site's sign-in would, so that the page's saves run as after sign-in.
Public Class SignInStandIn
    Implements IHttpModule

    Public Sub Init(ByVal context As HttpApplication) Implements IHttpModule.Init
        AddHandler context.PostAcquireRequestState, AddressOf SignIn
    End Sub

    Private Sub SignIn(ByVal sender As Object, ByVal e As EventArgs)
        Dim session As SessionState.HttpSessionState = CType(sender, HttpApplication).Context.Session
        If session IsNot Nothing AndAlso session("UserCode") Is Nothing Then
            session("UserCode") = Configuration.ConfigurationManager.AppSettings("UserCode")
            session("HoCode") = Configuration.ConfigurationManager.AppSettings("HoCode")
        End If
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub
End Class
