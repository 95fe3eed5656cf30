<Collection("App")>
Public Class LoginTests
    Private ReadOnly app As AppFixture

    Public Sub New(app As AppFixture)
        Me.app = app
    End Sub

    <Fact>
    Public Sub Login_ShowsTheMessageOnAWrongPassword_ThenKeepsTheTypedValues()
        Dim message As String = Nothing
        Dim stayedOpen As Boolean
        app.OnUi(Sub()
                     app.AnswerLogin(Sub(box)
                                         app.Login(box, "wrong")
                                         message = box.Controls.Find("lblMessage", True)(0).Text
                                         stayedOpen = box.Visible
                                         app.Login(box, AppFixture.Password)
                                     End Sub)
                     mdGeneric.Login()
                 End Sub)

        Assert.Contains("Login failed for user 'sa'.", message)
        Assert.True(stayedOpen)
        Dim settings = GarmeNex.My.MySettings.Default
        Assert.Equal({app.Server, "GarmeNex", AppFixture.UserName, AppFixture.Password},
                     {settings.dbServer, settings.dbdatabase, settings.dbusername, settings.dbPassword})
    End Sub
End Class
