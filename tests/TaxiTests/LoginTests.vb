''' <summary>
''' Drives the main form's login. A queued handler fills the login dialog, presses login and cancels
''' if the dialog is still open, and the tests then check the logged-in globals, the messages shown
''' and which tiles are visible.
''' </summary>
Public Class LoginTests
    Private Sub Login(name As String, password As String)
        Expect(Sub(f)
                   SetText(f, "txtUsername", name)
                   SetText(f, "txtPassword", password)
                   Press(f, "btnLogin")
                   ' A refused login leaves the dialog visible, and Cancel closes it so that
                   ' tryLogin can return.
                   If f.Visible Then Press(f, "btnCancel")
               End Sub, "OK")
    End Sub

    <Fact>
    Public Sub LoginSetsTheUserAndShowsTilesLogoutHidesThem()
        Fresh()
        isLoggedIn = False
        Using m As New MainForm
            m.Show()
            Login("admin", "wrong")
            m.tryLogin()
            Assert.False(isLoggedIn)
            Assert.False(Ctl(Of Button)(m, "btnDriver").Visible)
            Assert.Equal("Invalid username or password.", Said.Single)

            ' The spaces around the password do not stop the match.
            Login("admin", " admin ")
            m.tryLogin()
            Assert.True(isLoggedIn)
            Assert.Equal(1, userid)
            Assert.Equal(1, userlevel)
            Assert.Equal("ADMINISTRATOR", userfullname)
            Assert.True(Ctl(Of Button)(m, "btnDriver").Visible)

            m.BtnDriverClick(Nothing, Nothing)
            Assert.Single(m.MdiChildren)
            ' Logging out closes the one open MDI child and hides the tiles, leaving btnAuth
            ' visible.
            m.BtnAuthClick(Nothing, Nothing)
            Assert.False(isLoggedIn)
            Assert.Empty(m.MdiChildren)
            Assert.False(Ctl(Of Button)(m, "btnDriver").Visible)
            Assert.True(Ctl(Of Button)(m, "btnAuth").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFieldsAreRefusedAndCancelGivesNoLogin()
        Fresh()
        isLoggedIn = False
        Using m As New MainForm
            m.Show()
            Login("", "")
            m.tryLogin()
            Assert.Equal("Username is required.", Said.Single)
            Login("admin", "")
            m.tryLogin()
            ' Said(1) is the second message; the first is still the missing-username warning.
            Assert.Equal("Password is required.", Said(1))
            Assert.False(isLoggedIn)
            Assert.False(Ctl(Of Button)(m, "btnDriver").Visible)
        End Using
    End Sub
End Class
