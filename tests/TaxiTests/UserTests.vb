''' <summary>
''' Exercises user accounts: creating users through the manage screen, logging in, refusing missing
''' fields, deleting, forcing a password change and changing one's own password. Each test starts
''' from Fresh, which leaves the admin as user 1 with password admin. Dialogs opened by key presses
''' or buttons are answered by the handlers and replies set up with Expect before the action.
''' Messages shown to the user are checked through Said, and stored rows through direct SQL counts.
''' </summary>
Public Class UserTests
    ''' <summary>
    ''' Fills the user form's four fields; the level is chosen by its item text, so it must match a
    ''' cmbLevel entry.
    ''' </summary>
    Private Sub FillUser(f As Form, name As String, password As String, level As String, full As String)
        SetText(f, "txtUsername", name)
        SetText(f, "txtPassword", password)
        Ctl(Of ComboBox)(f, "cmbLevel").SelectedItem = level
        SetText(f, "txtFullName", full)
    End Sub

    <Fact>
    Public Sub F1CreatesAUserWhoLogsInWithItsLevelAndANameIsTakenOnce()
        Fresh()
        Using m As New FRMUSER_MANAGE
            m.Show()
            Expect(Sub(f)
                       ' The padded password must still let juan log in with plain secret below.
                       FillUser(f, "juan", " secret ", "2", "JUAN CRUZ")
                       Press(f, "btnSave")
                       FillUser(f, "juan", "other", "1", "JUAN TWO")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes", "OK")
            Key(m, Keys.F1)
            Assert.Equal("Username already exists.", Said.Last)
            Key(m, Keys.F5)
            Dim rows = Cells(m)
            Assert.Equal(2, rows.Count)
            ' Fresh leaves one user, so juan is row 1 with id 2, and the password shows masked as
            ' ******.
            Assert.Equal({"2", "juan", "******", "2", "JUAN CRUZ"}, rows(1))
        End Using
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBLUSERS WHERE USERNAME = 'juan'")))

        isLoggedIn = False
        Expect(Sub(f)
                   SetText(f, "txtUsername", "juan")
                   SetText(f, "txtPassword", "secret")
                   Press(f, "btnLogin")
               End Sub)
        ' Login is expected to set userid, userlevel and userfullname from juan's row.
        Assert.Equal(DialogResult.OK, New FRMLOGIN().ShowDialog())
        Assert.Equal(2, userid)
        Assert.Equal(2, userlevel)
        Assert.Equal("JUAN CRUZ", userfullname)

        Using main As New MainForm
            main.Show()
            Expect("OK")
            ' A level 2 user is refused user management, and no MDI child window opens.
            main.BtnUserManageClick(Nothing, Nothing)
            Assert.Equal("Restricted access.", Said.Last)
            Assert.Empty(main.MdiChildren)
        End Using
    End Sub

    <Fact>
    Public Sub MissingFieldsAreRefused()
        Fresh()
        Expect(Sub(f)
                   FillUser(f, "", "x", "2", "X")
                   Press(f, "btnSave")
                   FillUser(f, "pedro", "", "2", "X")
                   Press(f, "btnSave")
                   FillUser(f, "pedro", "x", "2", "")
                   Press(f, "btnSave")
                   Press(f, "btnClose")
               End Sub, "OK", "OK", "OK")
        Using f As New FRMUSERS_CREATEUPDATE
            f.ShowDialog()
        End Using
        ' Each save with one blank field gets its own message, in field order, and nothing is
        ' stored beyond the single existing user.
        Assert.Equal({"Username is required.", "Password is required.", "Full name is required."}, Said)
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBLUSERS")))
    End Sub

    <Fact>
    Public Sub DeleteRefusesTheAdminAndForcedPasswordChangeSaves()
        Fresh()
        Q("INSERT INTO TBLUSERS VALUES (2, 'maria', 'old', 2, 'MARIA')")
        Using m As New FRMUSER_MANAGE
            m.Show()
            m.viewData()
            ' Row 0 is the admin account, which delete refuses; row 1 is maria.
            SelectRow(m, 0)
            Expect("OK")
            Key(m, Keys.Delete)
            Assert.Equal("You can't delete admin account.", Said.Last)

            SelectRow(m, 1)
            Expect(Sub(f)
                       SetText(f, "txtPassword", "new1")
                       Press(f, "btnSave")
                   End Sub, "Yes")
            ' The forced change stores new1 after the Yes confirmation.
            Press(m, "btnForce")
            Assert.Equal("new1", Scalar("SELECT USERPASSWORD FROM TBLUSERS WHERE USERID = 2"))

            SelectRow(m, 1)
            Expect("Yes")
            Key(m, Keys.Delete)
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBLUSERS")))
            Assert.Single(Cells(m))
        End Using
    End Sub

    <Fact>
    Public Sub MyAccountChangesOwnPasswordOnlyWithTheCurrentOne()
        Fresh()
        Using a As New FRMACCOUNT
            a.Show()
            SetText(a, "txtOld", "nope")
            SetText(a, "txtNew", "abc")
            SetText(a, "txtRetype", "abc")
            Expect("OK")
            Press(a, "btnSave")
            Assert.Equal("Your password is incorrect.", Said.Last)
            Assert.Equal("admin", Scalar("SELECT USERPASSWORD FROM TBLUSERS WHERE USERID = 1"))

            ' txtNew still holds abc from above, so only the retype decides the mismatch and then
            ' the success.
            SetText(a, "txtOld", "admin")
            SetText(a, "txtRetype", "abd")
            Expect("OK")
            Press(a, "btnSave")
            Assert.Equal("New password did not match.", Said.Last)

            SetText(a, "txtRetype", "abc")
            Expect("OK")
            Press(a, "btnSave")
            Assert.Equal("Your password has been changed.", Said.Last)
            Assert.Equal("abc", Scalar("SELECT USERPASSWORD FROM TBLUSERS WHERE USERID = 1"))
        End Using
    End Sub
End Class
