''' <summary>Jobs 1 to 4: the start, Login, Logout and Ganti Password from FormMain's Utility menu.</summary>
Public Class UtilityTests
    Inherits Layar

    ''' <summary>
    ''' Flags in MenuLogin's order (Login, Logout, Ganti Password, then the three Data items):
    ''' logged out, only Login is on.
    ''' </summary>
    Private ReadOnly LoggedOut As Boolean() = {True, False, False, False, False, False}
    ''' <summary>
    ''' Logged in, the flags flip, so every item except Login is on.
    ''' </summary>
    Private ReadOnly LoggedIn As Boolean() = {False, True, True, True, True, True}

    <Fact>
    Public Sub StartShowsTheLoggedOutMenu()
        Assert.Equal(LoggedOut, MenuLogin())
        Assert.Equal("", Forms.FormMain.userlogin)
    End Sub

    <Fact>
    Public Sub LoginWithTheRightPairOpensTheMenu()
        ' A successful login shows no MsgBox, so TutupMsgBox collects no captions.
        Assert.Empty(Login("admin", "admin"))

        Assert.Equal("admin", Forms.FormMain.userlogin)
        Assert.Equal(LoggedIn, MenuLogin())
        Assert.False(Forms.FormLogin.Visible)
    End Sub

    <Fact>
    Public Sub LoginWithAWrongPairIsRefused()
        ' Each refused pair, an empty password included, shows exactly one box captioned "Login
        ' Gagal".
        Assert.Equal({"Login Gagal"}, Login("admin", "salah"))
        Assert.Equal({"Login Gagal"}, Login("admin", ""))

        Assert.Equal("", Forms.FormMain.userlogin)
        Assert.Equal(LoggedOut, MenuLogin())
    End Sub

    <Fact>
    Public Sub LogoutReturnsToTheLoggedOutMenu()
        Login("admin", "admin")

        Forms.FormMain.LogoutToolStripMenuItem.PerformClick()

        Assert.Equal("", Forms.FormMain.userlogin)
        Assert.Equal(LoggedOut, MenuLogin())
    End Sub

    <Fact>
    Public Sub GantiPasswordChangesItOnlyWithTheRightOldOne()
        Login("admin", "admin")

        ' A wrong old password is refused, and the right one is confirmed by one box captioned
        ' "Ganti Password".
        Assert.Equal({"Ganti Password Gagal"}, GantiPassword("salah", "rahasia"))
        Assert.Equal({"Ganti Password"}, GantiPassword("admin", "rahasia"))

        Forms.FormMain.LogoutToolStripMenuItem.PerformClick()
        ' After the change, the old password fails and only the new one logs in.
        Assert.Equal({"Login Gagal"}, Login("admin", "admin"))
        Assert.Empty(Login("admin", "rahasia"))
        ' Restores the admin/admin pair that the other tests log in with.
        Assert.Equal({"Ganti Password"}, GantiPassword("rahasia", "admin"))
    End Sub
End Class
