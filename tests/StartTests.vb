Imports System.Configuration

''' <summary>
''' The start: the settings and the metadata file give the ContextInbound connection string; the login
''' accepts a user only with its password and as a member of the chosen owner and depot.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWritesTheConnectionStringFromTheSettingsAndTheMetadataFile()
        Dim Config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        Dim Original = Config.ConnectionStrings.ConnectionStrings("ContextInbound").ConnectionString
        Config.ConnectionStrings.ConnectionStrings.Remove("ContextInbound")
        Config.Save(ConfigurationSaveMode.Full)
        Try
            AppModule.InitializeConnection()
            Dim Expected = "metadata=res://*/ContextInbound.csdl|res://*/ContextInbound.ssdl|res://*/ContextInbound.msl;provider=Oracle.DataAccess.Client;" &
                "provider connection string='Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=TCP)(HOST=127.0.0.1)(PORT=" & ConfigurationManager.AppSettings("NodePort") &
                ")))(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=NORRONOR)));User Id=norronor;Password=norronor'"
            Assert.Equal(Expected, ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).ConnectionStrings.ConnectionStrings("ContextInbound").ConnectionString)
            Using Context As New ContextInbound
                Assert.True(Context.TSC_USERS.Any(Function(u) u.USR_NAME = "admin"))
            End Using
        Finally
            ' The other tests read the same configuration file.
            Config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            If Config.ConnectionStrings.ConnectionStrings("ContextInbound") Is Nothing Then
                Config.ConnectionStrings.ConnectionStrings.Add(New ConnectionStringSettings("ContextInbound", Original, "System.Data.EntityClient"))
                Config.Save(ConfigurationSaveMode.Full)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the login of a new session as a user would (city and plant as loaded, the depot by id, the
    ''' first owner) and returns the alert, or Nothing when it signed in.
    ''' </summary>
    Private Shared Function SignIn(Ctx As SWSecure.SecurityContext, User As String, Password As String, DepotId As Long) As String
        Using Login As New LoginFrm(Ctx)
            Login.ReInitialize()
            Login.TxtUserName.Text = User
            Login.TxtPassword.Text = Password
            Login.CmbDepot.SelectedValue = DepotId
            Return Login.Authenticate()
        End Using
    End Function

    ''' <summary>
    ''' The real login ends the process when it closes with nobody signed in; this one only closes.
    ''' </summary>
    Private Class QuietLogin
        Inherits LoginFrm

        Public Sub New(Ctx As SWSecure.SecurityContext)
            MyBase.New(Ctx)
        End Sub

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        End Sub
    End Class

    <Fact>
    Public Sub ClosingTheMainWindowSignedInEndsTheSessionAndTheProgram()
        Dim Ctx As New SWSecure.SecurityContext
        AppModule._LoginForm = New QuietLogin(Ctx)
        AppModule._MenuFrm = New MDIParent1(Ctx)
        ' admin signs in at the first login, which the start opens; any later login is only counted and closed.
        Dim Logins = 0
        Dim Clock As New Timer With {.Interval = 100}
        AddHandler Clock.Tick, Sub()
                                   If Not _LoginForm.Visible Then Return
                                   Logins += 1
                                   _LoginForm.TxtUserName.Text = "admin"
                                   _LoginForm.TxtPassword.Text = "admin"
                                   If Logins = 1 Then _LoginForm.BtnLogin.PerformClick() Else _LoginForm.Close()
                               End Sub
        AddHandler _MenuFrm.Shown, Sub() _MenuFrm.Close()
        Clock.Start()
        Application.Run(_MenuFrm)
        Clock.Dispose()
        Assert.Equal(1, Logins)
        Assert.False(Ctx.IsAuthenticated)
    End Sub

    <Fact>
    Public Sub TheRightUserSignsInToTheChosenOwnerAndDepot()
        Dim Ctx As New SWSecure.SecurityContext
        Assert.Null(SignIn(Ctx, "admin", "admin", 2))
        Assert.True(Ctx.IsAuthenticated)
        Assert.Equal("admin", Ctx.UserName)
        Assert.Equal("Almacén Sur", Ctx.Depot.DPT_NAME)
        Assert.Equal("Norte Distribución", Ctx.Owner.OWN_NAME)
        Assert.Equal(1L, Ctx.Plant.PLT_ID)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        Dim Ctx As New SWSecure.SecurityContext
        Assert.Equal(Util.GetResxMessage("AppMsgBoxNotValidAlert"), SignIn(Ctx, "admin", "nimda", 1))
        Assert.False(Ctx.IsAuthenticated)
    End Sub

    <Fact>
    Public Sub AUserOutsideTheChosenDepotIsRefused()
        Dim Ctx As New SWSecure.SecurityContext
        Assert.Equal(Util.GetResxMessage("AppMsgBoxNotValidAlert"), SignIn(Ctx, "oper1", "oper1", 2))
        Assert.False(Ctx.IsAuthenticated)
    End Sub

    <Fact>
    Public Sub AnEmptyFieldIsRefusedWithItsAlert()
        Dim Ctx As New SWSecure.SecurityContext
        Assert.Equal(Util.GetResxMessage("LoginFrmPasswordAlert"), SignIn(Ctx, "admin", "", 1))
        Assert.Equal(Util.GetResxMessage("LoginFrmUsernameAlert"), SignIn(Ctx, " ", "admin", 1))
        Assert.False(Ctx.IsAuthenticated)
    End Sub

End Class
