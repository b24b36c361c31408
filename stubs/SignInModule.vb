' Stand-in for the hospital system's sign-in, which is another program: it puts the signed-in user's
' hospital (HoCode) and store counter (StoreCounter) in the session. This one takes both from the
' settings SignIn.HoCode and SignIn.StoreCounter in web.config.
Public Class SignInModule
    Implements IHttpModule

    Public Sub Init(ByVal application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.PostAcquireRequestState, AddressOf SignIn
    End Sub

    Private Sub SignIn(ByVal sender As Object, ByVal e As EventArgs)
        Dim session As SessionState.HttpSessionState = CType(sender, HttpApplication).Context.Session
        If session Is Nothing OrElse session("HoCode") IsNot Nothing Then Return
        session("HoCode") = ConfigurationManager.AppSettings("SignIn.HoCode")
        session("StoreCounter") = ConfigurationManager.AppSettings("SignIn.StoreCounter")
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub
End Class
