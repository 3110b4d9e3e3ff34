''' <summary>
''' Seeds one driver, one unit and a dispatch for today, then drives the job order view and entry
''' form through queued dialog handlers. A new job order with auto check-in, or a check-in of an
''' existing one, leaves the unit's dispatch cancelled, with JO- and the job order id as the reason.
''' Check-out keeps the added parts, the mechanic and the remarks.
''' </summary>
Public Class JobOrderTests
    Private Sub Fleet()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (1, 'T1', 'PLT1', 1, 1)")
        ' This same-day dispatch is what check-in must cancel.
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (1, 1, 1, @p0)", Today)
    End Sub

    <Fact>
    Public Sub RequestWithCheckInCancelsTheUnitsDispatch()
        Fresh()
        Fleet()
        Using v As New FRMJO_VIEW
            v.Show()
            Expect(Sub(f)
                       SetText(f, "txtFormNo", "JO-A")
                       ' Picking unit T1 still leaves the driver unset, so the first save is
                       ' refused.
                       Expect(Pick("T1"))
                       Press(f, "btnUnitLookup")
                       Press(f, "btnSave")
                       Expect(Pick("alan"))
                       Press(f, "btnLookup")
                       SetText(f, "txtComplain", "NO BRAKES")
                       Press(f, "btnSave")
                   End Sub, "OK", "Yes", "Yes")
            Press(v, "btnNew")
            Assert.Equal({"Please specify the driver.", "Saving transaction. Continue?", "Job order auto check-in?"}, Said)
        End Using
        Dim jo As DataRow = Q("SELECT * FROM TBLTAXI_JOBORDER").Rows(0)
        Assert.Equal("JO-A NO BRAKES 1 1", String.Join(" ", jo("JOFORMNO"), jo("COMPLAIN"), jo("UID"), jo("DID")))
        Assert.False(IsDBNull(jo("JOTIMEIN")))
        ' The cancel reason is JO- followed by the new job order's id, 1, and the unit no longer
        ' counts as dispatched today.
        Assert.Equal("1 JO-1", String.Join(" ", Q("SELECT ISCANCELLED, CANCELREASON FROM TBLTAXI_DISPATCHING").Rows(0).ItemArray))
        Assert.False(isDispatched(1, Today))
    End Sub

    <Fact>
    Public Sub CheckInCancelsTheDispatchAndCheckOutWithPartsKeepsItemsAndRemarks()
        Fresh()
        Fleet()
        Q("INSERT INTO TBLMECHANIC VALUES (1, 'MANG TOMAS')")
        ' MID 0 means no mechanic yet, and the remarks must appear on the form at check-in.
        Q("INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, MID, COMPLAIN, JODATESCHED, APPBY, REMARKS) VALUES (4, 'F4', 1, 1, 0, 'NOISE', @p0, 0, 'CHECK BELT')", Today)
        QI("INSERT INTO TBLPARTS VALUES (7, 'BRK-1', 'BRAKE PAD', 2, 'A1')")
        QI("INSERT INTO TBLPARTS VALUES (8, 'OIL-1', 'ENGINE OIL', 2, 'A2')")
        QI("INSERT INTO TBLSTOCKIN VALUES (1, '2026-01-05', 1)")
        ' Each part has one receipt, and its cost (350 for the brake pad, 90 for the oil) becomes
        ' that item's price on the job order.
        QI("INSERT INTO TBLSTOCKIN_DETAILS VALUES (1, 1, 7, 4, 350)")
        QI("INSERT INTO TBLSTOCKIN_DETAILS VALUES (1, 2, 8, 4, 90)")
        Using v As New FRMJO_VIEW
            v.Show()
            Ctl(Of RadioButton)(v, "cb1").Checked = True
            Press(v, "btnView")
            SelectRow(v, 0)
            ' The Yes is queued ahead of the form handler, so it answers the first prompt that
            ' check-in raises.
            Expect("Yes", Sub(f)
                              Assert.Equal("CHECK BELT", Ctl(Of TextBox)(f, "txtRemarks").Text)
                              Expect(Pick("oil"))
                              Press(f, "btnAddItem")
                              Expect(Pick("brake"))
                              Press(f, "btnAddItem")
                              Expect(Pick("tomas"))
                              Press(f, "btnMechanicLookup")
                              Expect("Yes")
                              Press(f, "btnUpdate")
                              f.Close()
                          End Sub)
            Press(v, "btnCheckIn")
            Assert.Equal("1 JO-4", String.Join(" ", Q("SELECT ISCANCELLED, CANCELREASON FROM TBLTAXI_DISPATCHING").Rows(0).ItemArray))

            SelectRow(v, 0)
            ' Check-out raises two prompts: the first is accepted and the second declined.
            Expect("Yes", "No")
            Press(v, "btnCheckOut")
        End Using
        Dim items = Q("SELECT PID, ITEMPRICE, LINE FROM TBLTAXI_JOBORDER_ITEMS WHERE JOID = 4 ORDER BY LINE")
        ' Lines are numbered in the order the items were added, oil first, and each carries its
        ' receipt price.
        Assert.Equal({"8 90 1", "7 350 2"}, items.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Dim jo As DataRow = Q("SELECT * FROM TBLTAXI_JOBORDER").Rows(0)
        ' The remarks survive check-out, and the mechanic picked at check-in, id 1, is kept.
        Assert.Equal("CHECK BELT 1", jo("REMARKS") & " " & jo("MID"))
        Assert.False(IsDBNull(jo("JOTIMEIN")) OrElse IsDBNull(jo("JOTIMEOUT")))
    End Sub
End Class
