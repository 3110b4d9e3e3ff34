''' <summary>
''' Seeds receivables for one driver, with payments, then checks the receivable and payment views.
''' The columns from index 9 on show amount, paid and balance, and a payment can be added only while
''' a balance remains. Details and Edit reach a receivable's payments, and accident receivables show
''' the accident party's name.
''' </summary>
Public Class ReceivableTests
    Private Sub Receivables()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID) VALUES (1, 1, @p0, 500, 'SHORT', 0)", Today)
        Q("INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID) VALUES (2, 1, @p0, 300, 'ADVANCE', 0)", Today)
        ' This payment clears AR 2 in full, so only AR 1 has a balance.
        Q("INSERT INTO TBLAR_PAYMENTS VALUES (1, 2, @p0, 300)", Today)
    End Sub

    <Fact>
    Public Sub BalancePerReceivableAndAPaymentOnlyWhileOneIsDue()
        Fresh()
        Receivables()
        Using v As New FRMAR_VIEW
            v.Show()
            Press(v, "btnView")
            ' Amount, paid and balance: 500 − 0 = 500 for AR 1 and 300 − 300 = 0 for AR 2.
            Assert.Equal({"500.00 0.00 500.00", "300.00 300.00 0.00"}, Cells(v).Select(Function(r) String.Join(" ", r.Skip(9))))
            SelectRow(v, 1)
            Expect("OK")
            Press(v, "btnNew")
            Assert.Equal("This AR has no balance.", Said.Single)

            SelectRow(v, 0)
            Expect(Sub(f)
                       SetText(f, "txtAmt", "x")
                       Press(f, "btnSave")
                       SetText(f, "txtAmt", "200")
                       Press(f, "btnSave")
                   End Sub, "OK", "Yes")
            Press(v, "btnNew")
            Assert.Equal("Invalid amount value.", Said(1))
            ' A 200 payment on 500 leaves a balance of 300.
            Assert.Equal("500.00 200.00 300.00", String.Join(" ", Cells(v)(0).Skip(9)))
        End Using
        Assert.Equal(Today, CDate(Scalar("SELECT PDATE FROM TBLAR_PAYMENTS WHERE ARID = 1")))
    End Sub

    <Fact>
    Public Sub DetailsFromEitherViewShowTheReceivablesPayments()
        Fresh()
        Receivables()
        Q("INSERT INTO TBLAR_PAYMENTS VALUES (2, 1, @p0, 120)", Today)
        Q("INSERT INTO TBLACCIDENT (ACCID, ADNAME) VALUES (1, 'BEN')")
        ' DID 0 with ACCID 1 makes this an accident receivable, listed under the name BEN.
        Q("INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID, ACCID) VALUES (3, 0, @p0, 900, 'DAMAGE', 0, 1)", Today)
        Q("INSERT INTO TBLAR_PAYMENTS VALUES (3, 3, @p0, 400)", Today)
        Using p As New FRMAR_PAYMENTS
            p.Show()
            Press(p, "btnView")
            Assert.Equal("BEN", Cells(p).Single(Function(r) r(1) = "3")(3))
        End Using
        Using v As New FRMAR_VIEW
            v.Show()
            Ctl(Of ComboBox)(v, "cmbType").SelectedIndex = 1
            Press(v, "btnView")
            Assert.Equal("BEN", Cells(v).Single(Function(r) r(1) = "3")(3))
            ' 820.00 is the sum of the three payments, 300 + 120 + 400.
            Assert.Equal("820.00", Ctl(Of Label)(v, "lbTotal").Text)
            Dim i As Integer = Cells(v).FindIndex(Function(r) r(0) = "1")
            SelectRow(v, i)
            Dim shown As List(Of String()) = Nothing
            Expect(Sub(f)
                       shown = Cells(f)
                       f.Close()
                   End Sub)
            Press(v, "btnDetails")
            ' Details for the row keyed 1 shows the single 300 payment, which is on AR 2.
            Assert.Equal("300", shown.Single()(2))

            SelectRow(v, i)
            Expect(Sub(f)
                       SetText(f, "txtAmt", "250")
                       Press(f, "btnSave")
                   End Sub, "Yes")
            Press(v, "btnEdit")
        End Using
        ' The edit changes payment 1 in place to 250.
        Assert.Equal(250.0, CDbl(Scalar("SELECT PAMT FROM TBLAR_PAYMENTS WHERE PID = 1")))
    End Sub
End Class
