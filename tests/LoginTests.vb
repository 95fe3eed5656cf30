''' <summary>
''' Drives the login box through a wrong password, an unreachable server and then a good login, and
''' checks the messages it showed and the connection settings kept afterwards.
''' </summary>
<Collection("App")>
Public Class LoginTests
    Private ReadOnly app As AppFixture

    Public Sub New(app As AppFixture)
        Me.app = app
    End Sub

    <Fact>
    Public Sub Login_ShowsTheMessageOnAWrongPasswordOrServer_ThenKeepsTheTypedValues()
        ' These are captured because the assertions run after app.OnUi returns.
        Dim message As String = Nothing, serverMessage As String = Nothing
        Dim stayedOpen As Boolean
        app.OnUi(Sub()
                     app.AnswerLogin(Sub(box)
                                         app.Login(box, "wrong")
                                         message = box.Controls.Find("lblMessage", True)(0).Text
                                         stayedOpen = box.Visible
                                         ' A named instance on a host that can't be found: Mono's client throws no SqlException.
                                         box.Controls.Find("txtServer", True)(0).Text = "no such host\SQLEXPRESS"
                                         ' This is clicked directly so that the server just typed
                                         ' is the one tried.
                                         CType(box.Controls.Find("btnLogin", True)(0), Button).PerformClick()
                                         serverMessage = box.Controls.Find("lblMessage", True)(0).Text
                                         stayedOpen = stayedOpen AndAlso box.Visible
                                         ' The last attempt uses the real password, so the
                                         ' settings checked below come from it.
                                         app.Login(box, AppFixture.Password)
                                     End Sub)
                     mdGeneric.Login()
                 End Sub)

        Assert.Contains("Login failed for user 'sa'.", message)
        ' A different message shows the server failure is reported apart from the password
        ' failure.
        Assert.NotEqual(message, serverMessage)
        Assert.True(stayedOpen)
        Dim settings = GarmeNex.My.MySettings.Default
        Assert.Equal({app.Server, "GarmeNex", AppFixture.UserName, AppFixture.Password},
                     {settings.dbServer, settings.dbdatabase, settings.dbusername, settings.dbPassword})
    End Sub
End Class
