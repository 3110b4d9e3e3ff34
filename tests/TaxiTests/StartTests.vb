''' <summary>
''' Checks MainForm start-up: before sign-in it shows the stored company name and only the login
''' button, and a bad database path brings up the connection screen first, whose saved path is then
''' used.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormShowsCompanyNameAndOnlyLogin()
        Fresh()
        Q("UPDATE TBLCOMPANY SET COMPNAME = 'ACME CABS' WHERE COMPID = 1")
        Using f As New MainForm
            f.Show()
            Assert.Equal("ACME CABS", Ctl(Of Label)(f, "lbMain").Text)
            Assert.True(Ctl(Of Button)(f, "btnAuth").Visible)
            Assert.False(Ctl(Of Button)(f, "btnDriver").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AnUnreachableDatabaseOpensTheConnectionScreenFirst()
        Fresh()
        Dim settings = ProgramSettings()
        Dim good As String = MainDb
        ' Pointing dbpath at a missing file makes start-up show the connection screen before
        ' MainForm loads.
        settings("dbpath") = "/nowhere/missing.fdb"
        Expect(Sub(f)
                   Assert.Equal("/nowhere/missing.fdb", Ctl(Of TextBox)(f, "txtPath").Text)
                   SetText(f, "txtPath", good)
                   Press(f, "btnGSave")
               End Sub)
        Using m As New MainForm
            m.Show()
            ' Once the good path is saved, the main form shows the name stored in the fresh
            ' database.
            Assert.Equal("TAXI COMPANY", Ctl(Of Label)(m, "lbMain").Text)
        End Using
        Assert.Equal(good, settings("dbpath"))
        Assert.Equal(1, Opened)
    End Sub
End Class
