''' <summary>
''' Exercises the taxi monitor, unit details and dispatching forms. The tests cover creating and
''' editing units, refusing to delete a unit with job orders, dispatching over several days, and the
''' refusals for repair, an existing dispatch and driver leave. Drivers and units are seeded
''' straight into the database. Each test opens the monitor and reaches its dialogs through buttons
''' or through function keys sent with Key, which reach the form only when KeyPreview is on. Actions
''' queued with Expect work each modal dialog as it opens, refusal texts are read from Said, and
''' outcomes are checked with direct queries.
''' </summary>
Public Class DispatchTests
    Private Sub Drivers()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (2, 'BERT')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (3, 'CESAR')")
    End Sub

    ''' <summary>
    ''' Inserts a unit with rate 1 and number "T" followed by the uid. The driver goes in as a
    ''' parameter, so DBNull.Value stores a unit without one.
    ''' </summary>
    Private Sub Unit(uid As Integer, driver As Object)
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, UBODYNUM, RATEID, UMVFILE, DID) VALUES (@p0, @p1, 'PLT', 'B', 1, 'MV-1', @p2)",
          uid, "T" & uid, driver)
    End Sub

    Private Function RowOf(m As Form, uid As Integer) As Integer
        ' Returns the grid position of the row whose first cell equals the uid as text, or -1 when
        ' no row matches.
        Return Cells(m).FindIndex(Function(r) r(0) = uid.ToString)
    End Function

    <Fact>
    Public Sub CreateAndEditUnitsWithAndWithoutADriver()
        Fresh()
        Drivers()
        Using m As New FRMTAXI_MONITOR
            m.Show()
            Expect(Sub(f)
                       Press(f, "btnNew")
                       SetText(f, "txtUnitNum", "T-01")
                       SetText(f, "txtPlateNum", "ABC 111")
                       SetText(f, "txtBodyNum", "B01")
                       Ctl(Of ComboBox)(f, "cmbClass").SelectedIndex = 2
                       ' The picker answer is queued from inside the running action, so it goes
                       ' ahead of anything queued earlier, and the driver lookup opened by
                       ' btnAssign takes it.
                       Expect(Pick("bert"))
                       Press(f, "btnAssign")
                       Press(f, "btnSave")
                       SetText(f, "txtUnitNum", "T-02")
                       SetText(f, "txtPlateNum", "ABC 222")
                       SetText(f, "txtBodyNum", "B02")
                       Ctl(Of ComboBox)(f, "cmbClass").SelectedIndex = 1
                       ' The second unit is saved in the same dialog without a driver, and
                       ' btnCancel then leaves the dialog.
                       Press(f, "btnSave")
                       Press(f, "btnCancel")
                   End Sub)
            ' F1 opens the details dialog that the queued action works. Nothing else is queued, so
            ' any message box it raised would just be closed.
            Key(m, Keys.F1)
            Dim units = Q("SELECT UNUM, UPLATE, RATEID, DID FROM TBLTAXIUNITS ORDER BY UID")
            ' Class index 2 stored RATEID 2, and the picked driver stored DID 2. The second unit
            ' has a null DID, which joins as an empty last field.
            Assert.Equal("T-01 ABC 111 2 2", String.Join(" ", units.Rows(0).ItemArray))
            Assert.Equal("T-02 ABC 222 1 ", String.Join(" ", units.Rows(1).ItemArray))

            Key(m, Keys.F5)
            ' From the third cell seven are taken, keeping the first and those from the sixth on.
            ' The first kept cell holds unit, plate and body numbers together.
            Assert.Equal({"T-01 ABC 111 B01", "BATMAN", "BERT"}, Cells(m)(0).Skip(2).Take(7).Where(Function(c, i) i = 0 Or i >= 5).Select(Function(c) c.Trim))
            ' Row 1 is the driverless T-02. Its edit changes the plate and assigns driver 3.
            SelectRow(m, 1)
            Expect(Sub(f)
                       Press(f, "btnEdit")
                       SetText(f, "txtPlateNum", "XYZ 999")
                       Expect(Pick("cesar"))
                       Press(f, "btnAssign")
                       Press(f, "btnSave")
                       Press(f, "btnCancel")
                   End Sub)
            Press(m, "btnDetails")
            Assert.Equal("XYZ 999 3", String.Join(" ", Q("SELECT UPLATE, DID FROM TBLTAXIUNITS WHERE UID = 2").Rows(0).ItemArray))
        End Using
    End Sub

    <Fact>
    Public Sub AUnitWithRecordsCannotBeDeleted()
        Fresh()
        ' Both units start without a driver, and only unit 1 gets a job order, so only unit 1 has
        ' records.
        Unit(1, DBNull.Value)
        Unit(2, DBNull.Value)
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, UID, DID) VALUES (1, 1, 1)")
        Using d As New FRMTAXI_DETAILS_UPDATE
            ' The uid is set before Show so the form loads that unit, and switching to another
            ' unit later needs loadData.
            d.uid = 1
            d.Show()
            Expect("OK")
            Press(d, "btnDelete")
            Assert.Equal("This unit has existing record/s. Cannot delete data.", Said.Single)
            d.uid = 2
            d.loadData()
            Expect("Yes")
            ' Unit 2 has no records, so its delete reaches a confirmation answered "Yes".
            Press(d, "btnDelete")
        End Using
        ' Only unit 1 remains in TBLTAXIUNITS.
        Assert.Equal("1", String.Join(",", Q("SELECT UID FROM TBLTAXIUNITS").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
    End Sub

    <Fact>
    Public Sub DispatchForDaysThenRefusedAgainAndForADriverOnLeave()
        Fresh()
        Drivers()
        Unit(1, 1)
        Unit(2, 2)
        ' Driver 2 is on leave for today only.
        Q("INSERT INTO TBLDRIVER_LOA (LOAID, DID, STARTDATE, ENDDATE) VALUES (1, 2, @p0, @p0)", Today)
        Using m As New FRMTAXI_MONITOR
            m.Show()
            Press(m, "btnView")
            SelectRow(m, RowOf(m, 1))
            Expect(Sub(f)
                       ' The range is three days from the picker's starting day. The "Yes"
                       ' confirms the dispatch and the "OK" takes the message that follows.
                       Ctl(Of NumericUpDown)(f, "nudDays").Value = 3
                       Press(f, "btnDispatch")
                   End Sub, "Yes", "OK")
            ' F8 opens the dispatch dialog for the selected unit 1.
            Key(m, Keys.F8)
            Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM TBLTAXI_DISPATCHING WHERE UID = 1 AND DID = 1 AND DPDATE >= @p0", Today)))
            ' The range counts its first day as day one, so 3 days from today give today, +1 and
            ' +2, and the latest date is Today+2.
            Assert.Equal(Today.AddDays(2), CDate(Scalar("SELECT MAX(DPDATE) FROM TBLTAXI_DISPATCHING")))

            Expect(Sub(f)
                       Ctl(Of NumericUpDown)(f, "nudDays").Value = 1
                       ' Today+1 lies inside the range just booked, so the dispatch is refused.
                       Ctl(Of DateTimePicker)(f, "dt").Value = Today.AddDays(1)
                       Press(f, "btnDispatch")
                       Press(f, "btnCancel")
                   End Sub, "OK")
            ' The dispatch form is made directly with its uid and opened with ShowDialog, which
            ' blocks until the queued action cancels it.
            Dim dispatch As New FRMTAXI_DISPATCHING With {.uid = 1}
            dispatch.ShowDialog()
            Assert.Equal("Unit is already dispatch on this date.", Said.Last)
            ' A range whose first day is free is refused for a later day already taken.
            Expect(Sub(f)
                       Ctl(Of NumericUpDown)(f, "nudDays").Value = 2
                       ' Two days from yesterday cover yesterday and today, and today is already
                       ' booked.
                       Ctl(Of DateTimePicker)(f, "dt").Value = Today.AddDays(-1)
                       Press(f, "btnDispatch")
                       Press(f, "btnCancel")
                   End Sub, "OK")
            dispatch = New FRMTAXI_DISPATCHING With {.uid = 1}
            dispatch.ShowDialog()
            Assert.Equal("Unit is already dispatch on this date.", Said.Last)

            ' Unit 2 belongs to driver 2, who is on leave today. The form shows cbLOA checked and
            ' refuses the dispatch.
            SelectRow(m, RowOf(m, 2))
            Expect(Sub(f)
                       Assert.True(Ctl(Of CheckBox)(f, "cbLOA").Checked)
                       Ctl(Of NumericUpDown)(f, "nudDays").Value = 1
                       Press(f, "btnDispatch")
                       Press(f, "btnCancel")
                   End Sub, "OK")
            Press(m, "btnNew")
            Assert.Equal("This driver in on leave.", Said.Last)
            ' The count stays at the three rows from the first dispatch.
            Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM TBLTAXI_DISPATCHING")))
        End Using
    End Sub

    <Fact>
    Public Sub MonitorRefusesAUnitUnderRepairOrAlreadyDispatched()
        Fresh()
        Drivers()
        Unit(1, 1)
        Unit(2, 2)
        ' A job order that has only a time in, an hour ago, keeps unit 1 under repair.
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, UID, DID, JOTIMEIN) VALUES (1, 1, 1, @p0)", Now.AddHours(-1))
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (1, 2, 2, @p0)", Today)
        Using m As New FRMTAXI_MONITOR
            m.Show()
            m.LoadData()
            SelectRow(m, RowOf(m, 1))
            Expect("OK")
            Key(m, Keys.F8)
            SelectRow(m, RowOf(m, 2))
            Expect("OK")
            Key(m, Keys.F8)
        End Using
        Assert.Equal({"The unit is under repair.", "The unit is currently dispatched."}, Said)
        ' Opened counts only the two message boxes, so F8 opened no dispatch dialog for either
        ' unit.
        Assert.Equal(2, Opened)
    End Sub

    <Fact>
    Public Sub MassDispatchTakesOnlyFreeUnitsWithADriver()
        Fresh()
        Drivers()
        Unit(1, 1)
        Unit(2, 2)
        Unit(3, 3)
        ' Unit 4 has no driver, unit 2's driver is on leave today and unit 3 has an open job
        ' order, which leaves unit 1 as the only candidate.
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID) VALUES (4, 'T4', 'P', 1)")
        Q("INSERT INTO TBLDRIVER_LOA (LOAID, DID, UID, STARTDATE, ENDDATE) VALUES (1, 2, 2, @p0, @p0)", Today)
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, UID, DID, JOTIMEIN) VALUES (1, 3, 3, @p0)", Now.AddHours(-1))
        Using d As New FRMTAXI_DETAILS_UPDATE
            d.uid = 1
            d.Show()
            Press(d, "btnEdit")
            ' Clearing unit 1's driver through the details form means that at first no unit
            ' qualifies for mass dispatch.
            Press(d, "btnClear")
            Press(d, "btnSave")
        End Using
        Using m As New FRMTAXI_MONITOR
            m.Show()
            m.LoadData()
            Expect("Yes")
            Key(m, Keys.F9)
            ' F9 answered with "Yes" dispatched nothing, since every unit was excluded.
            Assert.Empty(Q("SELECT * FROM TBLTAXI_DISPATCHING").Rows)
            Q("UPDATE TBLTAXIUNITS SET DID = 1 WHERE UID = 1")
            m.LoadData()
            Expect("Yes")
            Key(m, Keys.F9)
            ' Column 9 gives unit 1's status after the second mass dispatch.
            Assert.Equal("DISPATCHED", Cells(m)(RowOf(m, 1))(9))
        End Using
        Assert.Equal("1 1", String.Join(" ", Q("SELECT UID, DID FROM TBLTAXI_DISPATCHING WHERE DPDATE = @p0", Today).Rows(0).ItemArray))
        ' There is only one row in total, so units 2, 3 and 4 stay undispatched.
        Assert.Single(Q("SELECT * FROM TBLTAXI_DISPATCHING").Rows)
    End Sub
End Class
