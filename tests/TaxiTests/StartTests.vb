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
End Class
