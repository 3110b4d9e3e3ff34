''' <summary>
''' Drives the accident forms end to end against a fresh database. One test files a report through
''' the record list, then checks the stored accident, its job-order and disbursement links and the
''' driver's charge row. The other opens a stored report and checks the approver names and the
''' running total as rows are deleted. Each Expect block is set up just before the Press that leads
''' to the form it handles. The database is then read back with SQL after the forms close.
''' </summary>
Public Class AccidentTests
    <Fact>
    Public Sub AReportWithTheUnitsJobOrderAndDisbursementChargesTheDriver()
        Fresh()
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (1, 'rosa', 'ROSA REYES')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (1, 'T1', 'PLT1', 1, 1)")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (2, 'T2', 'PLT2', 1, 1)")
        ' Job order 2 belongs to unit 2, so only job order 1 should be offered once unit T1 is
        ' chosen.
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, COMPLAIN) VALUES (1, 'F1', 1, 1, 'BUMPER')")
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, COMPLAIN) VALUES (2, 'F2', 2, 1, 'OTHER')")
        ' Job order 1 has two item lines, 400 and 40, so the report shows it as 440.00.
        Q("INSERT INTO TBLTAXI_JOBORDER_ITEMS VALUES (1, 400, 1, 7)")
        Q("INSERT INTO TBLTAXI_JOBORDER_ITEMS VALUES (1, 40, 2, 8)")
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBCVNO, DBDESC, DBAMT, UID) VALUES (1, 'CV1', 'TOWING', 250, 1)")
        Using r As New FRMACCIDENT_RECORDS
            r.Show()
            Expect(Sub(f)
                       Expect(Pick("T1"))
                       Press(f, "btnLookUnit")
                       ' The lower-case "alan" must still find the driver stored as ALAN.
                       Expect(Pick("alan"))
                       Press(f, "btnLookDriver")
                       ' Adding 14.5 hours gives 2:30 PM. The reopened report compares only the
                       ' short time string, so that time must survive the save.
                       Ctl(Of DateTimePicker)(f, "dtTime").Value = Today.AddHours(14.5)
                       SetText(f, "txtLoc", "EDSA")
                       SetText(f, "txtDesc", "REAR-ENDED")
                       Expect(Sub(s)
                                  Assert.Equal({"1"}, Cells(s).Select(Function(c) c(0)))
                                  Pick("")(s)
                              End Sub)
                       Press(f, "btnItemAdd")
                       Expect(Pick("towing"))
                       Press(f, "btnSelectDB")
                       Ctl(Of CheckBox)(f, "cb1").Checked = True
                       ' The 300 typed here is expected back as ARAMT for driver 1 in TBLAR,
                       ' linked to accident 1.
                       SetText(f, "txtChargeAmt", "300")
                       ' The final check expects APPBY 1, the only approver seeded in this test.
                       Ctl(Of ComboBox)(f, "cmbApp").SelectedIndex = 1
                       Press(f, "btnSave")
                       f.Close()
                   End Sub, "Yes")
            Press(r, "btnNew")
            Ctl(Of RadioButton)(r, "cb1").Checked = True
            Press(r, "btnView")
            SelectRow(r, 0)
            Expect(Sub(f)
                       ' Reopening must show the same unit, driver, place and charge, with the
                       ' charge formatted to two decimals.
                       Assert.Equal("T1 PLT1 ALAN EDSA 300.00", String.Join(" ", {"txtPlate", "txtDriver", "txtLoc", "txtChargeAmt"}.Select(Function(n) Ctl(Of TextBox)(f, n).Text)))
                       Assert.Equal({"1 BUMPER 440.00"}, Cells(f).Select(Function(c) String.Join(" ", c)))
                       Assert.Equal({"1 TOWING 250.00"}, Cells(f, "dg1").Select(Function(c) String.Join(" ", c)))
                       Assert.Equal(Today.AddHours(14.5).ToShortTimeString, Ctl(Of DateTimePicker)(f, "dtTime").Value.ToShortTimeString)
                       f.Close()
                   End Sub)
            Press(r, "btnEdit")
        End Using
        Assert.Equal(0, Pending)
        ' ISPOLICENOTIFIED is expected as 0 because that box is never ticked in this test.
        Assert.Equal("1 1 1 0 1", String.Join(" ", Q("SELECT ACCID, UID, DID, ISPOLICENOTIFIED, APPBY FROM TBLACCIDENT").Rows(0).ItemArray))
        Assert.Equal("1 1 1", String.Join(" ", Q("SELECT ACCID, LINE, JOID FROM TBLACCIDENT_JO").Rows(0).ItemArray))
        Assert.Equal("1 1 1", String.Join(" ", Q("SELECT ACCID, LINE, DBID FROM TBLACCIDENT_DB").Rows(0).ItemArray))
        Assert.Equal("1 300 1", String.Join(" ", Q("SELECT DID, ARAMT, ACCID FROM TBLAR").Rows(0).ItemArray))
    End Sub

    ''' <summary>
    ''' Approver ids with a gap show the stored approvers, and the total follows a row deleted with
    ''' the Delete key and then New.
    ''' </summary>
    <Fact>
    Public Sub ApproversShowByIdAndTheTotalFollowsADeletedRowAndNew()
        Fresh()
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (1, 'rosa', 'ROSA REYES')")
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (5, 'ben', 'BEN CRUZ')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (1, 'T1', 'PLT1', 1, 1)")
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBCVNO, DBDESC, DBAMT, UID) VALUES (1, 'CV1', 'TOWING', 250, 1)")
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBCVNO, DBDESC, DBAMT, UID) VALUES (2, 'CV2', 'FUEL', 100, 1)")
        ' The report uses approver 5 for prepared and approved and approver 1 for checked. The
        ' combos must read ben, rosa, ben, and the gap between ids 1 and 5 would expose a mapping
        ' by list position.
        Q("INSERT INTO TBLACCIDENT (ACCID, UID, DID, ACCDATE, ACCTIME, ISPOLICENOTIFIED, PREPBY, CHECKBY, APPBY, ISCHARGEDRIVER, ISCHARGEADVERSARY) " &
          "VALUES (1, 1, 1, CURRENT_DATE, CURRENT_TIME, 0, 5, 1, 5, 0, 0)")
        Q("INSERT INTO TBLACCIDENT_DB (ACCID, LINE, DBID) VALUES (1, 1, 1)")
        Q("INSERT INTO TBLACCIDENT_DB (ACCID, LINE, DBID) VALUES (1, 2, 2)")
        Using f As New FRMACCIDENT_REPORT With {.accid = 1}
            f.Show()
            Assert.Equal({"ben", "rosa", "ben"}, {"cmbPrep", "cmbChecked", "cmbApp"}.Select(Function(n) Ctl(Of ComboBox)(f, n).Text))
            ' 350.00 is the sum of the two linked disbursements, 250 + 100.
            Assert.Equal("350.00", Ctl(Of Label)(f, "lbTotal").Text)
            Press(f, "btnEdit")
            Dim dg1 As DataGridView = Ctl(Of DataGridView)(f, "dg1")
            dg1.CurrentCell = dg1.Rows(0).Cells(1)
            ' OnKeyDown is protected, so reflection is used to deliver a Delete key to the grid as
            ' if it were typed.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(dg1, New Object() {New KeyEventArgs(Keys.Delete)})
            Application.DoEvents()
            ' Deleting the first row leaves only FUEL, and the total must follow it down to
            ' 100.00.
            Assert.Equal({"2 FUEL 100.00"}, Cells(f, "dg1").Select(Function(c) String.Join(" ", c)))
            Assert.Equal("100.00", Ctl(Of Label)(f, "lbTotal").Text)
            Press(f, "btnNew")
            ' New empties the report, so the total must fall to zero.
            Assert.Equal("0.00", Ctl(Of Label)(f, "lbTotal").Text)
        End Using
    End Sub
End Class
