''' <summary>
''' Covers three masterlist forms. Suppliers and admins are added and edited through entry dialogs
''' opened by New and Edit, with queued handlers answering each prompt. The settings form saves the
''' printer, paper, company name and opening balances. Results are checked both in the list grids
''' and directly in the tables and globals.
''' </summary>
Public Class MasterlistTests
    Private Sub FillSupplier(f As Form, name As String, address As String)
        SetText(f, "txtName", name)
        SetText(f, "txtAddress", address)
        SetText(f, "txtPerson", "ANA")
        SetText(f, "txtNumber", "0917")
    End Sub

    <Fact>
    Public Sub SupplierNewThenEditThroughTheEntryForm()
        Fresh()
        ' With existing supplier 4 in place, the new supplier takes id 5 and sorts second, at row
        ' 1.
        Q("INSERT INTO TBLSUPPLIERS VALUES (4, 'OLD PARTS', '', '', '')")
        Using s As New FRMSUPPLIERS
            s.Show()
            Expect(Sub(f)
                       FillSupplier(f, "", "NOWHERE")
                       Press(f, "btnSave")
                       ' The padded name shows up trimmed in the grid.
                       FillSupplier(f, " AUTO SUPPLY ", "MANILA")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "OK", "Yes")
            Press(s, "btnNew")
            Assert.Equal("Supplier name is required.", Said.First)
            Press(s, "btnView")
            Assert.Equal({"5", "AUTO SUPPLY", "MANILA", "ANA", "0917"}, Cells(s)(1))

            SelectRow(s, 1)
            Expect(Sub(f)
                       Assert.Equal("AUTO SUPPLY", Ctl(Of TextBox)(f, "txtName").Text)
                       SetText(f, "txtAddress", "CEBU")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            Press(s, "btnEdit")
            Press(s, "btnView")
            Assert.Equal({"5", "AUTO SUPPLY", "CEBU", "ANA", "0917"}, Cells(s)(1))
        End Using
        ' Two rows means the edit updated supplier 5 rather than adding another.
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM TBLSUPPLIERS")))
    End Sub

    <Fact>
    Public Sub AdminAddEditAndListOneAdmin()
        Fresh()
        Using a As New FRMADMIN_LIST
            a.Show()
            Expect(Sub(f)
                       SetText(f, "txtName", "ROSA REYES")
                       SetText(f, "txtPos", "MANAGER")
                       SetText(f, "txtUsername", "rosa")
                       Press(f, "btnSave")
                       SetText(f, "txtName", "LITO LIM")
                       SetText(f, "txtUsername", "lito")
                       ' txtPos is not set again before this save, and the listing later shows
                       ' Lito's position blank.
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes", "Yes")
            Press(a, "btnNew")
            Press(a, "btnView")
            Assert.Equal(2, Cells(a).Count)

            SelectRow(a, 0)
            Expect(Sub(f)
                       SetText(f, "txtPos", "OWNER")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            ' Row 0 is the first admin, APPID 1, whose position becomes OWNER.
            Press(a, "btnEdit")

            Expect(Pick("lito"))
            ' Find narrows the list to the picked admin, so View then returns a single row.
            Press(a, "btnFind")
            Assert.Equal("LITO LIM", Ctl(Of TextBox)(a, "txtAdmin").Text)
            Press(a, "btnView")
            Assert.Equal({"2", "LITO LIM", "", "", "lito"}, Cells(a).Single)
        End Using
        Assert.Equal("OWNER", Scalar("SELECT APPPOSITION FROM TBLAPPROVER WHERE APPID = 1"))
    End Sub

    <Fact>
    Public Sub SettingsSavePrinterPaperNameAndOpeningBalances()
        Fresh()
        Using s As New FRMSETTINGS
            s.Show()
            Assert.Contains("PDF", Ctl(Of ComboBox)(s, "cmbDefaultPrinter").Items.Cast(Of String))
            Ctl(Of ComboBox)(s, "cmbDefaultPrinter").SelectedItem = "PDF"
            Ctl(Of ComboBox)(s, "cmbDefaultPaper").SelectedItem = "US Letter"
            SetText(s, "txtName", "METRO CABS")
            Expect("OK")
            Press(s, "btnSave")
            SetText(s, "txtCOH", "1,500.00")
            ' "25OO" contains letter O's rather than zeros, so the amounts are refused.
            SetText(s, "txtCIB", "25OO")
            Expect("OK")
            Press(s, "btnSetBalance")
            Assert.Equal("Please enter valid amounts.", Said.Last)
            ' Neither balance is saved while one is invalid: cash on hand stays 0 even though its
            ' text was valid.
            Assert.Equal(0.0, CDbl(Scalar("SELECT COHAMT FROM TBLBEG_COH")))
            SetText(s, "txtCIB", "2500")
            Expect("OK")
            Press(s, "btnSetBalance")
        End Using
        Dim settings = ProgramSettings()
        Assert.Equal("US Letter", settings("otherpaper"))
        Assert.Equal("PDF", settings("otherprinter"))
        Assert.Equal("METRO CABS", Scalar("SELECT COMPNAME FROM TBLCOMPANY"))
        Assert.Equal("METRO CABS", compName)
        ' The thousands separator in "1,500.00" is accepted as 1500.
        Assert.Equal(1500.0, CDbl(Scalar("SELECT COHAMT FROM TBLBEG_COH")))
        Assert.Equal(2500.0, CDbl(Scalar("SELECT CIBAMT FROM TBLBEG_CIB")))
        ' The bank balance is stamped with today's date.
        Assert.Equal(Today, CDate(Scalar("SELECT SETDATE FROM TBLBEG_CIB")))
    End Sub
End Class
