''' <summary>
''' Exercises the remittance form over two same-day dispatches. It covers remitting against a rate,
''' the receivable raised for a shortage and kept in step by later edits, changing a dispatch's
''' driver, cancelling it, and refusing to edit a remitted dispatch that was cancelled elsewhere. A
''' last test adds and edits a rate. Entry forms are driven by queued handlers, followed by the
''' prompt replies.
''' </summary>
Public Class RemittanceTests
    Private Sub Dispatches()
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (2, 'BERT')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (1, 'T1', 'PLT1', 1, 1)")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (2, 'T2', 'PLT2', 1, 2)")
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (1, 1, 1, @p0)", Today)
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (2, 2, 2, @p0)", Today)
    End Sub

    Private Function RowOf(r As Form, dpid As Integer) As Integer
        ' Returns the grid row whose first cell is the dispatch id, or -1 when there is none.
        Return Cells(r).FindIndex(Function(c) c(0) = dpid.ToString)
    End Function

    ''' <summary>
    ''' Builds a handler for the remittance entry form; a Nothing rate skips the rate search, so an
    ''' edit keeps the rate already set.
    ''' </summary>
    Private Function Remit(rate As String, amount As String) As Action(Of Form)
        Return Sub(f)
                   If rate IsNot Nothing Then
                       Expect(Pick(rate))
                       Press(f, "btnSearch")
                   End If
                   SetText(f, "txtRemitAmt", amount)
                   Press(f, "btnSave")
               End Sub
    End Function

    <Fact>
    Public Sub RemitWithAShortageMakesAReceivableThatAnEditFollows()
        Fresh()
        Dispatches()
        Using r As New FRMREMITTANCE
            r.Show()
            Press(r, "btnView")
            Assert.Equal(2, Cells(r).Count)
            SelectRow(r, RowOf(r, 1))
            ' Yes to marking the balance as AR, then Yes to saving.
            Expect(Remit("superman", "800"), "Yes", "Yes")
            Press(r, "btnNew")
            Assert.Equal({"Balance mark as AR?", "Saving transaction. Continue?"}, Said)

            Dim ar As DataRow = Q("SELECT * FROM TBLAR").Rows(0)
            Assert.Equal(1, CInt(ar("DID")))
            ' Remitting 800 leaves 200 owed by driver 1, so the rate is 1000.
            Assert.Equal(200.0, CDbl(ar("ARAMT")))
            Assert.Equal("T1 PLT1 " & Today.ToShortDateString, ar("ARDESC"))
            Assert.Equal(800.0, CDbl(Scalar("SELECT REMITAMT FROM TBLREMITTANCES WHERE DPID = 1")))

            ' With cbDispatch cleared, the view also lists dispatches that are already remitted.
            Ctl(Of CheckBox)(r, "cbDispatch").Checked = False
            Press(r, "btnView")
            Assert.Equal("800.00", Cells(r)(RowOf(r, 1))(6))
            SelectRow(r, RowOf(r, 1))
            Expect(Sub(f)
                       Assert.Equal("SUPERMAN", Ctl(Of Label)(f, "lbDesc").Text)
                       Remit(Nothing, "900")(f)
                   End Sub, "Yes")
            Press(r, "btnEdit")
            ' Remitting 900 shrinks the same receivable to 1000 − 900 = 100 rather than adding a
            ' second one.
            Assert.Equal(100.0, CDbl(Scalar("SELECT ARAMT FROM TBLAR")))
            Assert.Single(Q("SELECT * FROM TBLAR").Rows)

            ' Paid in full on a later edit: the receivable goes with the shortage.
            Press(r, "btnView")
            SelectRow(r, RowOf(r, 1))
            Expect(Remit(Nothing, "1000"), "Yes")
            Press(r, "btnEdit")
        End Using
        ' At 1000 nothing is short, so the receivable row is deleted and ISAR is reset to 0, while
        ' still only one remittance exists.
        Assert.Empty(Q("SELECT * FROM TBLAR").Rows)
        Assert.Equal(0, CInt(Scalar("SELECT ISAR FROM TBLREMITTANCES")))
        Assert.Single(Q("SELECT * FROM TBLREMITTANCES").Rows)
    End Sub

    <Fact>
    Public Sub CancelAndChangeDriverAndACancelledRemittedDispatchIsNotEdited()
        Fresh()
        Dispatches()
        ' Dispatch 2 is remitted and then cancelled by job order 15.
        Q("INSERT INTO TBLREMITTANCES VALUES (1, 2, 1000, @p0, 0, 1)", Now)
        Q("UPDATE TBLTAXI_DISPATCHING SET ISCANCELLED = 1, CANCELREASON = 'JO-15' WHERE DPID = 2")
        Using r As New FRMREMITTANCE
            r.Show()
            Ctl(Of CheckBox)(r, "cbDispatch").Checked = False
            Press(r, "btnView")
            SelectRow(r, RowOf(r, 2))
            Expect("OK")
            Press(r, "btnEdit")
            ' Editing a cancelled dispatch is refused even though it was remitted.
            Assert.Equal("Dispatched already cancelled.", Said.Single)

            SelectRow(r, RowOf(r, 1))
            Expect(Pick("bert"), "Yes")
            Press(r, "btnChange")
            Assert.Equal("BERT", Cells(r)(RowOf(r, 1))(3))

            SelectRow(r, RowOf(r, 1))
            Expect("Yes")
            Press(r, "btnCancel")
            ' A cancel made from this form has an empty reason, shown as "CANCELLED ()".
            Assert.Equal("CANCELLED ()", Cells(r)(RowOf(r, 1))(5))
        End Using
        ' Dispatch 1 ends with driver 2 and is cancelled.
        Assert.Equal("2 1", String.Join(" ", Q("SELECT DID, ISCANCELLED FROM TBLTAXI_DISPATCHING WHERE DPID = 1").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub RatesAddAndEdit()
        Fresh()
        Using r As New FRMRATE
            ' The handler is queued before Show, and it answers the dialog that New opens.
            Expect(Sub(f)
                       SetText(f, "txtDesc", "WONDER")
                       SetText(f, "txtAmount", "abc")
                       Press(f, "btnSave")
                       ' The thousands separator and the decimals are accepted.
                       SetText(f, "txtAmount", "1,300.50")
                       Press(f, "btnSave")
                   End Sub, "OK")
            r.Show()
            Press(r, "btnNew")
            Assert.Equal("Rate amount is invalid.", Said.Single)
            Press(r, "btnView")
            ' The new rate is the fourth row and is stored as RATEID 4.
            SelectRow(r, 3)
            Expect(Sub(f)
                       Assert.Equal("WONDER", Ctl(Of TextBox)(f, "txtDesc").Text)
                       SetText(f, "txtAmount", "1400")
                       Press(f, "btnSave")
                   End Sub)
            Press(r, "btnEdit")
        End Using
        ' The edit saves with no confirm prompt and updates the amount to 1400.
        Assert.Equal("WONDER 1400", String.Join(" ", Q("SELECT RATEDESC, RATEAMT FROM TBLREMITTANCES_RATE WHERE RATEID = 4").Rows(0).ItemArray))
    End Sub
End Class
