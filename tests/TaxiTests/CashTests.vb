''' <summary>
''' Checks the cash forms against a fresh database. The first test covers the four daily figures for
''' a past date and saving a denomination count and a vault amount under that date. The other two
''' move undeposited vault cash to the bank and cancel that move. The forms are driven through their
''' named controls. Results are read back from the tables and from getLastDayEndingBalCOH and
''' getLastDayEndingBalCIB.
''' </summary>
Public Class CashTests
    ''' <summary>
    ''' Returns one column of a grid's rows as text, chosen by column index.
    ''' </summary>
    Private Function Column(f As Form, grid As String, col As Integer) As String()
        Return Cells(f, grid).Select(Function(r) r(col)).ToArray
    End Function

    <Fact>
    Public Sub FourFiguresForADateAndTheBreakdownSavedUnderThatDate()
        Fresh()
        Dim d As Date = Today.AddDays(-3)
        Q("UPDATE TBLBEG_COH SET COHAMT = 1000")
        Q("UPDATE TBLBEG_CIB SET CIBAMT = 5000")
        ' The 500 remittance is dated the day before d, and the 1200 one falls at 14:00 on d.
        Q("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE) VALUES (1, 1, 500, @p0)", d.AddDays(-1))
        Q("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE) VALUES (2, 2, 1200, @p0)", d.AddHours(14))
        Q("INSERT INTO TBLAR_PAYMENTS VALUES (1, 1, @p0, 300)", d)
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBDATE, DBAMT) VALUES (1, 1, @p0, 200)", d)
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBDATE, DBAMT) VALUES (2, 2, @p0, 700)", d)
        Q("INSERT INTO TBLDEPOSIT VALUES (1, @p0, 'BPI', '', 400)", d)
        Using c As New FRMCASH_EQUIVALENT
            c.Show()
            Ctl(Of DateTimePicker)(c, "dt").Value = d
            Key(c, Keys.F5)
            ' 2,400.00 equals 1000 + 500 + 1200 + 300 − 200 − 400, so the type-2 disbursement of
            ' 700 is not counted there. The bank's 4,700.00 equals 5000 − 700 + 400.
            Assert.Equal("2,400.00", Ctl(Of Label)(c, "lbCOH").Text)
            Assert.Equal("4,700.00", Ctl(Of Label)(c, "lbCIB").Text)
            Assert.Equal("1,300.00", Ctl(Of Label)(c, "lbCol").Text)
            Assert.Equal("0.00", Ctl(Of Label)(c, "lbDenom").Text)

            Expect(Sub(f)
                       SetText(f, "txtE1000", "1")
                       SetText(f, "txtE100", "3")
                       Press(f, "btnSave")
                   End Sub, "Yes")
            Press(c, "btnDenomination")
            Key(c, Keys.F5)
            ' One 1000 note and three 100 notes make 1,300.00.
            Assert.Equal("1,300.00", Ctl(Of Label)(c, "lbDenom").Text)

            Expect(Sub(f)
                       ' The vault entry starts at the counted 1,300.00. What is stored for d is
                       ' the edited 1000, still undeposited.
                       Assert.Equal("1,300.00", Ctl(Of TextBox)(f, "txtAmt").Text)
                       SetText(f, "txtAmt", "1000")
                       Press(f, "btnSave")
                   End Sub)
            Press(c, "btnNew")
        End Using
        Assert.Equal(d, CDate(Scalar("SELECT DENDATE FROM TBLDENOMINATION")))
        Assert.Equal("1000 0", String.Join(" ", Q("SELECT VAMT, ISDEPOSITED FROM TBLVAULT WHERE VDATE = @p0", d).Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub VaultDepositMovesCashToTheBank()
        Fresh()
        Q("UPDATE TBLBEG_COH SET COHAMT = 3000")
        ' A vault row from nine days ago, already deposited, must stay out of the 1,750.50 that
        ' follows.
        Q("INSERT INTO TBLVAULT VALUES (1, @p0, 1000, 1)", Today.AddDays(-9))
        ' Tomorrow's balances are taken before the deposit, so the change can be checked as
        ' exactly 1,750.50.
        Dim coh As Double = getLastDayEndingBalCOH(Today.AddDays(1))
        Dim cib As Double = getLastDayEndingBalCIB(Today.AddDays(1))
        Using c As New FRMCASH_EQUIVALENT
            c.Show()
            Ctl(Of DateTimePicker)(c, "dt").Value = Today.AddDays(-1)
            Expect(Sub(f)
                       ' Thousands separators must parse: 1,250.50 plus 500 gives the 1,750.50
                       ' waiting in the vault.
                       SetText(f, "txtAmt", "1,250.50")
                       Press(f, "btnSave")
                   End Sub)
            Press(c, "btnNew")
            Ctl(Of DateTimePicker)(c, "dt").Value = Today
            Expect(Sub(f)
                       SetText(f, "txtAmt", "500")
                       Press(f, "btnSave")
                   End Sub)
            Press(c, "btnNew")
        End Using
        Using v As New FRMVAULT
            v.Show()
            Assert.Equal("1,750.50", Ctl(Of Label)(v, "lbAmt").Text)
            Expect(Sub(f)
                       Assert.Equal("1,750.50", Ctl(Of TextBox)(f, "txtAmt").Text)
                       ' The first Save has no bank, so it must only raise the bank message, which
                       ' ends up as the single message said.
                       Press(f, "btnSave")
                       SetText(f, "txtBank", "METROBANK")
                       SetText(f, "txtDesc", "VAULT CASH")
                       Press(f, "btnSave")
                   End Sub, "OK")
            Press(v, "btnDeposit")
            Assert.Equal("Please specify the bank.", Said.Single)
            Assert.Empty(Cells(v))
            Assert.Equal("0.00", Ctl(Of Label)(v, "lbAmt").Text)
        End Using
        Dim dep As DataRow = Q("SELECT * FROM TBLDEPOSIT").Rows(0)
        Assert.Equal("METROBANK", dep("DEPBANK"))
        Assert.Equal(1750.5, CDbl(dep("DEPAMT")))
        Assert.Equal(Today, CDate(dep("DEPDATE")))
        ' Both new vault rows are marked deposited, and the filter on 1000 excludes the older row.
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM TBLVAULT WHERE ISDEPOSITED = 1 AND VAMT <> 1000")))
        Assert.Equal(coh - 1750.5, getLastDayEndingBalCOH(Today.AddDays(1)))
        Assert.Equal(cib + 1750.5, getLastDayEndingBalCIB(Today.AddDays(1)))
        Using b As New FRMBANK_DEPOSIT
            b.Show()
            Press(b, "btnView")
            Assert.Equal("METROBANK", Cells(b, "Dg").Single()(2))
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheDepositMarksNothing()
        Fresh()
        Q("INSERT INTO TBLVAULT VALUES (1, @p0, 800, 0)", Today)
        Using v As New FRMVAULT
            v.Show()
            ' Escape closes the deposit dialog without OK, so no deposit row is inserted and the
            ' vault row keeps ISDEPOSITED 0.
            Expect(Sub(f) Key(f, Keys.Escape))
            Press(v, "btnDeposit")
        End Using
        Assert.Empty(Q("SELECT * FROM TBLDEPOSIT").Rows)
        Assert.Equal(0, CInt(Scalar("SELECT ISDEPOSITED FROM TBLVAULT")))
    End Sub
End Class
