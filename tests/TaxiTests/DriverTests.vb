''' <summary>
''' Covers the driver details form with its children grid, record navigation and work history, and
''' the masterlist's leave dialog. Forms open either new, or with id set before Show to load an
''' existing driver. Child, history and leave entry forms are modal and are worked by actions queued
''' with Expect before the button that opens them. An Expect call made inside a running answer
''' queues ahead of earlier answers, which lets a history form's action answer the entry forms it
''' opens. Outcomes are checked in TBLDRIVER_CHILDREN, TBLDRIVERS, TBLDRIVER_HISTORY, TBLDRIVER_LOA
''' and TBLTAXI_DISPATCHING.
''' </summary>
Public Class DriverTests
    Private Sub Approvers()
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (1, 'rosa', 'ROSA REYES')")
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (2, 'lito', 'LITO LIM')")
    End Sub

    ''' <summary>
    ''' Returns an answer that fills a child entry form and confirms it with btnOk. The same answer
    ''' serves both adding and editing a child.
    ''' </summary>
    Private Function Child(name As String, dob As Date, grade As String) As Action(Of Form)
        Return Sub(f)
                   SetText(f, "txtName", name)
                   Ctl(Of DateTimePicker)(f, "dtDOB").Value = dob
                   SetText(f, "txtGrade", grade)
                   Press(f, "btnOk")
               End Sub
    End Function

    <Fact>
    Public Sub NewDriverWithTwoChildrenOneEditedSavesThemInOrder()
        Fresh()
        Using d As New FRMDRIVER_DETAILS
            d.Show()
            SetText(d, "txtFName", "MARIO DIAZ")
            Expect(Sub(f)
                       ' The first btnOk with an empty name raises "Child name is required.",
                       ' which the queued "OK" answers. The same form then takes the first child.
                       Press(f, "btnOk")
                       ' The name is padded with spaces and comes back as "ANA", so it is trimmed
                       ' on the way in.
                       Child(" ANA ", #5/1/2015#, "GRADE 5")(f)
                   End Sub, "OK")
            Press(d, "btnAddChild")
            Assert.Equal("Child name is required.", Said.Single)
            Expect(Child("BEN", #6/2/2018#, "GRADE 2"))
            Press(d, "btnAddChild")
            ' Row 1 is BEN. The edit form opens with his data, and the answer replaces his name
            ' and grade.
            SelectRow(d, 1)
            Expect(Sub(f)
                       Assert.Equal("BEN", Ctl(Of TextBox)(f, "txtName").Text)
                       Child("BENJIE", #6/2/2018#, "GRADE 3")(f)
                   End Sub)
            Press(d, "btnEditChild")
            ' The "Yes" confirms saving the new driver, who gets DID 1 in the fresh database,
            ' together with both children.
            Expect("Yes")
            Press(d, "btnSave")
        End Using
        ' LINE keeps the order in which the children were added, and the edit left BENJIE in BEN's
        ' place.
        Dim rows As DataTable = Q("SELECT CNAME, CDOB, CGRADEWORK, LINE FROM TBLDRIVER_CHILDREN WHERE DID = 1 ORDER BY LINE")
        Assert.Equal({"ANA", "BENJIE"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("CNAME").ToString))
        Assert.Equal(#5/1/2015#, CDate(rows.Rows(0)("CDOB")))
        Assert.Equal("GRADE 3", rows.Rows(1)("CGRADEWORK"))
        Using d As New FRMDRIVER_DETAILS
            ' Reopening the driver by id shows the saved children in the same order.
            d.id = 1
            d.Show()
            Assert.Equal({"ANA", "BENJIE"}, Cells(d).Select(Function(r) r(0)))
        End Using
    End Sub

    <Fact>
    Public Sub EditKeepsThePhotoAndPrevNextStepThroughDrivers()
        Fresh()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME, DIMGPATH) VALUES (1, 'FIRST', '/tmp/first.png')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (2, 'SECOND')")
        Using d As New FRMDRIVER_DETAILS
            d.id = 1
            d.Show()
            ' Next past the last driver stays on SECOND, and Prev goes back to FIRST.
            Press(d, "btnNext")
            Assert.Equal("SECOND", Ctl(Of TextBox)(d, "txtFName").Text)
            Press(d, "btnNext")
            Assert.Equal("SECOND", Ctl(Of TextBox)(d, "txtFName").Text)
            Press(d, "btnPrev")
            Assert.Equal("FIRST", Ctl(Of TextBox)(d, "txtFName").Text)
            Press(d, "btnEdit")
            SetText(d, "txtFName", "FIRST DRIVER")
            Expect("Yes")
            ' Saving the edited name leaves DIMGPATH as it was, though no photo was chosen in this
            ' session.
            Press(d, "btnSave")
        End Using
        Dim row As DataRow = Q("SELECT DNAME, DIMGPATH FROM TBLDRIVERS WHERE DID = 1").Rows(0)
        Assert.Equal("FIRST DRIVER", row("DNAME"))
        Assert.Equal("/tmp/first.png", row("DIMGPATH"))
    End Sub

    <Fact>
    Public Sub WorkHistoryAddEditDelete()
        Fresh()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (3, 'CARLO')")
        Using d As New FRMDRIVER_DETAILS
            d.id = 3
            d.Show()
            ' This outer answer works the history form opened by btnWork. The entry-form answers
            ' it queues run before anything queued earlier.
            Expect(Sub(h)
                       Expect(Sub(f)
                                  SetText(f, "txtWork", "BUS DRIVER")
                                  SetText(f, "txtEmployer", "VICTORY")
                                  SetText(f, "txtYear", "2019")
                                  Press(f, "btnSave")
                              End Sub)
                       Press(h, "btnNew")
                       Press(h, "btnView")
                       ' The row fields are HID 1, DID 3, the work, an empty field, the employer
                       ' and the year.
                       Assert.Equal({"1", "3", "BUS DRIVER", "", "VICTORY", "2019"}, Cells(h).Single)
                       SelectRow(h, 0)
                       Expect(Sub(f)
                                  Assert.Equal("VICTORY", Ctl(Of TextBox)(f, "txtEmployer").Text)
                                  SetText(f, "txtYear", "2018")
                                  Press(f, "btnSave")
                              End Sub)
                       Press(h, "btnEdit")
                       Press(h, "btnView")
                       Assert.Equal("2018", Cells(h).Single()(5))
                       ' The edited year is stored in PREVYEAR.
                       Assert.Equal("2018", Scalar("SELECT PREVYEAR FROM TBLDRIVER_HISTORY WHERE HID = 1"))
                       SelectRow(h, 0)
                       Expect("Yes")
                       Press(h, "btnDelete")
                       Assert.Empty(Cells(h))
                       ' Closing the history form lets btnWork's press below return.
                       h.Close()
                   End Sub)
            ' btnEdit is pressed first, and btnWork then opens the history form.
            Press(d, "btnEdit")
            Press(d, "btnWork")
        End Using
        ' Four modal forms opened: the history form, two entry forms and the delete confirmation.
        ' No answer is left queued.
        Assert.Equal(4, Opened)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM TBLDRIVER_HISTORY")))
        Assert.Equal(0, Pending)
    End Sub

    <Fact>
    Public Sub LoaCancelsOpenDispatchesAndNeedsAFormNumber()
        Fresh()
        Approvers()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (4, 'DANTE')")
        ' Unit 9 is assigned to driver 4, with dispatches yesterday, today, +1 and +2. Only the +2
        ' dispatch has a remittance.
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (9, 'T9', 'ABC 123', 1, 4)")
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (1, 9, 4, @p0)", Today)
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (2, 9, 4, @p0)", Today.AddDays(1))
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (3, 9, 4, @p0)", Today.AddDays(-1))
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (4, 9, 4, @p0)", Today.AddDays(2))
        Q("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE) VALUES (1, 4, 100, @p0)", Now)
        Using m As New FRMDRIVER_MASTERLIST
            m.Show()
            m.LoadData()
            SelectRow(m, 0)
            Expect(Sub(f)
                       Assert.Equal("T9 ABC 123", Ctl(Of TextBox)(f, "txtUnit").Text)
                       ' Two dispatches are listed, matching the two that are cancelled later.
                       Assert.Equal(2, Cells(f).Count)
                       SetText(f, "txtReason", "SICK")
                       Ctl(Of ComboBox)(f, "cmbRcvd").SelectedIndex = 1
                       Ctl(Of DateTimePicker)(f, "dtEnd").Value = Today.AddDays(2)
                       ' The first save has no form number and is refused, and the queued "OK"
                       ' takes that message. The second save takes "Yes".
                       Press(f, "btnSave")
                       SetText(f, "txtFormNo", "LOA-001")
                       Press(f, "btnSave")
                   End Sub, "OK", "Yes")
            Press(m, "btnLOA")
        End Using
        Assert.Equal("Please fill up the form number.", Said.First)
        Dim loa As DataRow = Q("SELECT * FROM TBLDRIVER_LOA").Rows(0)
        Assert.Equal(Today, CDate(loa("STARTDATE")))
        Assert.Equal(Today.AddDays(2), CDate(loa("ENDDATE")))
        Assert.Equal(9, CInt(loa("UID")))
        Dim cancelled = Q("SELECT DPID, CANCELREASON FROM TBLTAXI_DISPATCHING WHERE ISCANCELLED = 1 ORDER BY DPID")
        ' Only DPID 1 and 2, today's and tomorrow's dispatches, are cancelled. DPID 3 lies before
        ' the leave, and DPID 4 lies inside it but has a remittance. The reason reads LOA-1, not
        ' the typed form number.
        Assert.Equal({"1 LOA-1", "2 LOA-1"}, cancelled.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
        ' The leave's end day counts as on leave.
        Assert.True(isOnLOA(4, Today.AddDays(2)))
    End Sub

    <Fact>
    Public Sub LoaViewEditKeepsApproverAndDateAndDeleteRemovesOnlyTheLeave()
        Fresh()
        Approvers()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (4, 'DANTE')")
        ' Values go in by column position. The fourth value, five days ago, is LOADATE, and RCVDBY
        ' 1 and APPBY 2 follow, as the later checks show.
        Q("INSERT INTO TBLDRIVER_LOA VALUES (7, 'F-7', 4, @p2, @p0, @p1, 0, 'REST', 1, 2)", Today, Today.AddDays(3), Today.AddDays(-5))
        Q("INSERT INTO TBLDRIVER_LOA VALUES (8, 'F-8', 4, @p0, @p0, @p0, 0, 'TRIP', 1, 0)", Today.AddDays(9))
        Using m As New FRMDRIVER_MASTERLIST
            m.Show()
            Ctl(Of ComboBox)(m, "cmbType").SelectedIndex = 1
            Press(m, "btnView")
            Dim row As String() = Cells(m).First
            Assert.Equal({"7", "F-7", "DANTE", "REST"}, {row(0), row(1), row(3), row(7)})
            ' Nothing is selected yet, so btnDelete opens no dialog.
            Press(m, "btnDelete")
            Assert.Equal(0, Opened)
            SelectRow(m, 0)
            ' F6 opens nothing either.
            Key(m, Keys.F6)
            Assert.Equal(0, Opened)
            Expect(Sub(f)
                       ' APPBY 2 shows as the second approver's login name.
                       Assert.Equal("lito", Ctl(Of ComboBox)(f, "cmbApproved").Text)
                       SetText(f, "txtReason", "REST DAYS")
                       Press(f, "btnSave")
                   End Sub, "Yes")
            Press(m, "btnEdit")
            ' Editing the reason kept the received-by approver, the approving approver and the LOA
            ' date.
            Dim loa As DataRow = Q("SELECT REASON, RCVDBY, APPBY, LOADATE FROM TBLDRIVER_LOA WHERE LOAID = 7").Rows(0)
            Assert.Equal("REST DAYS", loa("REASON"))
            Assert.Equal(1, CInt(loa("RCVDBY")))
            Assert.Equal(2, CInt(loa("APPBY")))
            Assert.Equal(Today.AddDays(-5), CDate(loa("LOADATE")))
            ' The first delete gets "No" at its confirmation, so both leaves stay. The second
            ' delete takes "Yes" and leaves only LOAID 8.
            Expect("No", "Yes")
            Press(m, "btnDelete")
            Assert.Equal(2, Cells(m).Count)
            Press(m, "btnDelete")
            Assert.Equal("8", Cells(m).Single()(0))
        End Using
        Assert.Equal(8, CInt(Scalar("SELECT LOAID FROM TBLDRIVER_LOA")))
        ' The driver row survives the leave delete.
        Assert.Equal("DANTE", Scalar("SELECT DNAME FROM TBLDRIVERS"))
    End Sub
End Class
