''' <summary>
''' Seeds one supplier, two parts and dated stock movements for part 7, then drives the inventory
''' form with F5 refreshes and an F4 part lookup. It checks the stock on hand as of a chosen date,
''' whether zero-stock parts are listed, and the value of the remaining stock broken down by receipt
''' line.
''' </summary>
Public Class InventoryTests
    Private Sub Stock()
        QI("INSERT INTO TBLSUPPLIERS VALUES (1, 'PARTS CO')")
        QI("INSERT INTO TBLPARTS VALUES (7, 'BRK-1', 'BRAKE PAD', 2, 'A1')")
        QI("INSERT INTO TBLPARTS VALUES (8, 'OIL-1', 'ENGINE OIL', 2, 'A2')")
        ' Movement dates are relative to today so that an as-of date can split them: receipts at
        ' −5 and −1 days, the issue at −3, the adjustment at −2 and the repair today.
        QI("INSERT INTO TBLSTOCKIN VALUES (1, @p0, 1)", Today.AddDays(-5))
        QI("INSERT INTO TBLSTOCKIN VALUES (2, @p0, 1)", Today.AddDays(-1))
        QI("INSERT INTO TBLSTOCKIN_DETAILS VALUES (1, 1, 7, 10, 350)")
        QI("INSERT INTO TBLSTOCKIN_DETAILS VALUES (2, 1, 7, 5, 400)")
        QI("INSERT INTO TBLSTOCKOUT VALUES (1, @p0)", Today.AddDays(-3))
        QI("INSERT INTO TBLSTOCKOUT_DETAILS VALUES (1, 1, 7, 1, 1, 3)")
        QI("INSERT INTO TBLADJUSTMENTS VALUES (1, @p0, 7, 1, 1, -1)", Today.AddDays(-2))
        QI("INSERT INTO TBLREPAIRS VALUES (1, @p0)", Today)
        QI("INSERT INTO TBLREPAIRS_DETAILS VALUES (1, 1, 7, 2, 1, 2)")
        QI("INSERT INTO TBLPO VALUES (1, @p0, 1, 'Ordered')", Today.AddDays(-1))
        QI("INSERT INTO TBLPO_DETAILS VALUES (1, 1, 7, 4)")
    End Sub

    <Fact>
    Public Sub StockOnHandAsOfADateFromEveryMovement()
        Fresh()
        Stock()
        Using i As New FRMINVENTORY
            i.Show()
            Ctl(Of CheckBox)(i, "cbZero").Checked = False
            Key(i, Keys.F5)
            Dim row As String() = Cells(i).Single
            Assert.Equal({"BRK-1", "BRAKE PAD", "9", "4"}, row.Skip(2).Take(4))
            ' As of four days ago, the only movement on or before that date is the day −5 receipt
            ' of 10, so on hand reads 10.
            Ctl(Of DateTimePicker)(i, "dt1").Value = Today.AddDays(-4)
            Key(i, Keys.F5)
            Assert.Equal("10", Cells(i).Single()(4))
            Ctl(Of CheckBox)(i, "cbZero").Checked = True
            Key(i, Keys.F5)
            ' With cbZero checked, oil part 8 is listed with 0 beside brake part 7.
            Assert.Equal({"7 10", "8 0"}, Cells(i).Select(Function(r) r(0) & " " & r(4)))
        End Using
    End Sub

    <Fact>
    Public Sub BreakdownValuesEachReceiptLine()
        Fresh()
        Stock()
        Using i As New FRMINVENTORY
            i.Show()
            Ctl(Of CheckBox)(i, "cmbBreakdown").Checked = True
            ' Pick answers the part lookup that F4 opens, so it is queued before the key.
            Expect(Pick("brake"))
            Key(i, Keys.F4)
            Key(i, Keys.F5)
            ' The 9 on hand is split across the receipt lines, and each part is valued at its own
            ' cost: 6 × 350 = 2,100.00 and 3 × 400 = 1,200.00.
            Assert.Equal({"PARTS CO BRAKE PAD 6 350 2,100.00", "PARTS CO BRAKE PAD 3 400 1,200.00"},
                         Cells(i).Select(Function(r) String.Join(" ", r.Skip(4).Take(5))))
        End Using
    End Sub
End Class
