''' <summary>
''' Checks the pickers that fill fields from lists: the driver masterlist's F2 picker, FRMSEARCH for
''' inventory items and drivers, and FRMSEARCH2 for one unit's job orders. Each test sets up its
''' handler with Expect before the action that opens the dialog, and that handler reads the listed
''' rows and picks one by text. Results come back through the search form's public fields or the
''' caller's textbox.
''' </summary>
Public Class SearchTests
    <Fact>
    Public Sub PickingADriverFiltersTheMasterlist()
        Fresh()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'PEDRO SANTOS')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (2, 'JOSE RIZAL')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (3, 'JUAN LUNA')")
        Dim listed As Integer
        Using m As New FRMDRIVER_MASTERLIST
            m.Show()
            Expect(Sub(f)
                       listed = Cells(f).Count
                       Pick("rizal")(f)
                   End Sub)
            ' F2 opens the picker, which is expected to list all three drivers; the pick fills
            ' txtDriver.
            Key(m, Keys.F2)
            Assert.Equal(3, listed)
            Assert.Equal("JOSE RIZAL", Ctl(Of TextBox)(m, "txtDriver").Text)
            ' F5 then filters the masterlist down to the picked driver's single row.
            Key(m, Keys.F5)
            Assert.Equal("JOSE RIZAL", Cells(m).Single()(1))
        End Using
    End Sub

    <Fact>
    Public Sub ItemComesFromTheInventoryWithItsLatestCostAndEscapeIsNoPick()
        Fresh()
        QI("INSERT INTO TBLPARTS VALUES (7, 'BRK-1', 'BRAKE PAD', 2, 'A1')")
        QI("INSERT INTO TBLPARTS VALUES (8, 'OIL-1', 'ENGINE OIL', 2, 'A2')")
        QI("INSERT INTO TBLSTOCKIN VALUES (1, '2026-01-05', 1)")
        QI("INSERT INTO TBLSTOCKIN VALUES (2, '2026-03-05', 1)")
        ' Part 7 has two detail rows costing 350 and 420.5; the picker is expected to return 420.5
        ' as its cost.
        QI("INSERT INTO TBLSTOCKIN_DETAILS VALUES (1, 1, 7, 4, 350)")
        QI("INSERT INTO TBLSTOCKIN_DETAILS VALUES (2, 1, 7, 4, 420.5)")
        Using s As New FRMSEARCH
            s.src = "item"
            Expect(Pick("brake"))
            Assert.Equal(DialogResult.OK, s.ShowDialog())
            Assert.Equal(7, s.id)
            Assert.Equal("BRAKE PAD", s.itemdesc)
            Assert.Equal(420.5, CDbl(s.itemcost))
        End Using
        Using s As New FRMSEARCH
            s.src = "driver"
            ' Escape closes the picker without an OK result, so no pick is made.
            Expect(Sub(f) Key(f, Keys.Escape))
            Assert.NotEqual(DialogResult.OK, s.ShowDialog())
        End Using
    End Sub

    <Fact>
    Public Sub JobOrderPickerListsOnlyTheUnitsJobOrders()
        Fresh()
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, COMPLAIN) VALUES (1, 'F1', 5, 1, 'BRAKES')")
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, COMPLAIN) VALUES (2, 'F2', 6, 1, 'LIGHTS')")
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, COMPLAIN) VALUES (3, 'F3', 5, 1, 'AIRCON')")
        Dim listed As List(Of String()) = Nothing
        Using s As New FRMSEARCH2
            s.src = "jo"
            ' inID limits the job order list to unit 5.
            s.inID = 5
            Expect(Sub(f)
                       listed = Cells(f)
                       Pick("aircon")(f)
                   End Sub)
            Assert.Equal(DialogResult.OK, s.ShowDialog())
            Assert.Equal(3, s.outID)
        End Using
        ' Unit 6's job order F2 is left out, and unit 5's orders come newest id first: 3, then 1.
        Assert.Equal({"3", "1"}, listed.Select(Function(r) r(0)))
    End Sub
End Class
