''' <summary>
''' Drives the disbursement voucher and purchase order screens through their buttons, then checks
''' the database rows and cash balances that result. Each test starts from Fresh databases and seeds
''' the lists with direct inserts. It then queues answers with Expect before pressing the button
''' that opens a modal form, so the queued action fills that form while the press blocks. Message
''' boxes the form raises take the next queued strings in the order they open, and their texts
''' collect in Said for later assertions. Results are read back through a view grid's Cells and
''' through direct Q queries.
''' </summary>
Public Class DisbursementTests
    Private Sub Lists()
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (1, 'rosa', 'ROSA REYES')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLSUPPLIERS VALUES (1, 'AUTO SUPPLY', '', '', '')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE) VALUES (1, '10', 'AAA 100')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE) VALUES (2, '1', 'BBB 200')")
    End Sub

    ''' <summary>Fills the voucher's common fields; purpose and payment type by list position.</summary>
    Private Sub Voucher(f As Form, cv As String, type As Integer, purpose As Integer, amount As String)
        SetText(f, "txtCV", cv)
        Ctl(Of ComboBox)(f, "cmbDbType").SelectedIndex = type
        Ctl(Of ComboBox)(f, "cmbDisType").SelectedIndex = purpose
        SetText(f, "txtAmt", amount)
        SetText(f, "txtParticulars", "PARTICULARS " & cv)
        Ctl(Of ComboBox)(f, "cmbApp").SelectedIndex = 1
    End Sub

    <Fact>
    Public Sub CashAndCheckVouchersCountInCashOnHandAndInBankAndMissingFieldsAreRefused()
        Fresh()
        Lists()
        ' Balances are read for tomorrow because getLastDayEndingBalCOH and getLastDayEndingBalCIB
        ' count only entries dated before the given day. Today's vouchers therefore show only from
        ' the next day on, as FundsTests checks with worked numbers.
        Dim coh As Double = getLastDayEndingBalCOH(Today.AddDays(1))
        Dim cib As Double = getLastDayEndingBalCIB(Today.AddDays(1))
        Using v As New FRMDISBURSEMENT_CASH_VIEW
            v.Show()
            Expect(Sub(f)
                       ' An empty CV number is refused first, and the first "OK" answers that
                       ' message.
                       Voucher(f, "", 1, 1, "150")
                       Press(f, "btnSave")
                       Voucher(f, "CV-1", 1, 1, "150")
                       SetText(f, "txtPayee", "MERALCO")
                       ' Type 1 with purpose 1 shows later as CASH and ADMIN EXPENSE. The save is
                       ' still refused until cmbAdmin is chosen, and the second "OK" answers that
                       ' refusal. The next save then takes the first "Yes".
                       Press(f, "btnSave")
                       Ctl(Of ComboBox)(f, "cmbAdmin").SelectedIndex = 2
                       Press(f, "btnSave")
                       ' Type 2 makes a check voucher. Its first save is refused until the bank is
                       ' filled in, and the fourth answer, "OK", takes that refusal. Purpose 4
                       ' shows later as OPERATION EXPENSE and also sets the charge type, unit and
                       ' expense type lists.
                       Voucher(f, "CV-2", 2, 4, "1,000")
                       SetText(f, "txtPayee", "SHELL")
                       Ctl(Of ComboBox)(f, "cmbChargeType").SelectedIndex = 1
                       Ctl(Of ComboBox)(f, "cmbUnit").SelectedIndex = 2
                       Ctl(Of ComboBox)(f, "cmbExpType").SelectedIndex = 1
                       Press(f, "btnSave")
                       SetText(f, "txtBank", "BPI")
                       SetText(f, "txtCheckNo", "000123")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "OK", "OK", "Yes", "OK", "Yes")
            ' Opening the new-voucher dialog blocks until the queued action presses btnClose.
            ' Until then the five strings are used in order by the message boxes it raises.
            Press(v, "btnNew")
            Assert.Equal({"Please input the CV Number.", "Please specify the admin expense.", "Saving transaction. Continue?",
                          "Please specify the bank.", "Saving transaction. Continue?"}, Said)
            Press(v, "btnView")
            ' Columns 1, 2, 4, 7 and 8 give CV number, type, payee, purpose and amount, with the
            ' amount formatted with two decimals and a thousands separator.
            Assert.Equal({"CV-1 CASH MERALCO ADMIN EXPENSE 150.00", "CV-2 CHECK SHELL OPERATION EXPENSE 1,000.00"},
                         Cells(v).Select(Function(r) String.Join(" ", r(1), r(2), r(4), r(7), r(8))))
            ' Row 1 is CV-2. Saving it again unchanged must keep the bank balance drop at 1,000,
            ' so an edit does not count the check a second time.
            SelectRow(v, 1)
            Expect(Sub(f)
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            Press(v, "btnEdit")
        End Using
        Assert.Equal(coh - 150, getLastDayEndingBalCOH(Today.AddDays(1)))
        ' CV-1 was cash and CV-2 a check, so each balance drops only by its own voucher.
        Assert.Equal(cib - 1000, getLastDayEndingBalCIB(Today.AddDays(1)))
        ' ADEXPID is read plus 2, so the expected 2 means a stored 0 for this operation-expense
        ' voucher. UID 2 is the unit numbered "1", chosen at list position 2.
        Assert.Equal("BPI 000123 2 1 2", String.Join(" ", Q("SELECT BANK, CHECKNUM, ADEXPID + 2, EXPID, UID FROM TBLDISBURSEMENT WHERE DBCVNO = 'CV-2'").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub ADriverVoucherMakesOneReceivableEvenWhenEdited()
        Fresh()
        Lists()
        Using v As New FRMDISBURSEMENT_CASH_VIEW
            v.Show()
            Expect(Sub(f)
                       ' Purpose 2 ties the voucher to a driver chosen in the lookup picker rather
                       ' than to a typed payee.
                       Voucher(f, "CV-9", 1, 2, "500")
                       ' This picker answer is queued from inside a running answer, so it goes
                       ' ahead of the outer "Yes". The lookup dialog takes it, and the save
                       ' confirmation still takes "Yes".
                       Expect(Pick("alan"))
                       Press(f, "btnLookup")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            Press(v, "btnNew")
            Press(v, "btnView")
            Assert.Equal("ALAN", Cells(v).Single()(4))
            SelectRow(v, 0)
            Expect(Sub(f)
                       ' The edit form shows the driver's name, while the stored DBPAYEE is the
                       ' driver id, as the last check shows.
                       Assert.Equal("ALAN", Ctl(Of TextBox)(f, "txtPayee").Text)
                       SetText(f, "txtParticulars", "CASH ADVANCE")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            Press(v, "btnEdit")
        End Using
        Dim ar As DataTable = Q("SELECT DID, ARAMT, REMITID FROM TBLAR")
        ' There is exactly one receivable, for driver 1 with the voucher amount and REMITID 0, so
        ' resaving the edited voucher did not add a second row.
        Assert.Equal("1 500 0", String.Join(" ", ar.Rows.Cast(Of DataRow).Single.ItemArray))
        Assert.Equal("CASH ADVANCE 1", String.Join(" ", Q("SELECT DBDESC, DBPAYEE FROM TBLDISBURSEMENT").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub APurchaseOrderIsListedThenPaidByAVoucherAndNoLongerEdited()
        Fresh()
        Lists()
        Using p As New FRMPO_VIEW
            p.Show()
            Expect(Sub(f)
                       ' Saving with only a PO number raises "Please select the supplier.", which
                       ' the queued "OK" answers.
                       SetText(f, "txtPONum", "PO-77")
                       Press(f, "btnSave")
                       Expect(Pick("auto"))
                       Press(f, "btnFind")
                       SetText(f, "txtDesc", "TIRES")
                       SetText(f, "txtAmt", "4,000")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "OK", "Yes")
            Press(p, "btnNew")
            Assert.Equal("Please select the supplier.", Said.First)
            Press(p, "btnView")
            ' The check skips column 0, then drops positions 1 and 4 of the rest. The last kept
            ' cell is the status, empty while the PO is unpaid.
            Assert.Equal({"PO-77", "AUTO SUPPLY", "TIRES", "4,000.00", ""}, Cells(p).Single.Skip(1).Where(Function(c, i) i <> 1 And i <> 4).Select(Function(c) c.Trim))

            ' The amount is raised to 4,500 before the PO is paid, so the voucher must take the
            ' PO's current amount.
            SelectRow(p, 0)
            Expect(Sub(f)
                       Assert.Equal("AUTO SUPPLY", Ctl(Of TextBox)(f, "txtSupplier").Text)
                       SetText(f, "txtAmt", "4500")
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            Press(p, "btnEdit")

            ' This answer is queued now and waits for the next modal form, the new-voucher form
            ' opened by btnNew below. Its "Yes" confirms the save.
            Expect(Sub(f)
                       ' The amount is left empty because picking the PO in the lookup fills
                       ' payee, particulars and amount.
                       Voucher(f, "CV-5", 1, 5, "")
                       Expect(Pick("PO-77"))
                       Press(f, "btnLookup")
                       Assert.Equal("AUTO SUPPLY PO-77 4,500.00", String.Join(" ", Ctl(Of TextBox)(f, "txtPayee").Text,
                                    Ctl(Of TextBox)(f, "txtParticulars").Text, Ctl(Of TextBox)(f, "txtAmt").Text))
                       Press(f, "btnSave")
                       Press(f, "btnClose")
                   End Sub, "Yes")
            Using v As New FRMDISBURSEMENT_CASH_VIEW
                v.Show()
                Press(v, "btnNew")
            End Using
            Press(p, "btnView")
            ' Column 7 reads PAID once a voucher references the PO, and the edit below is then
            ' refused.
            Assert.Equal("PAID", Cells(p).Single()(7))
            SelectRow(p, 0)
            Expect("OK")
            Press(p, "btnEdit")
            Assert.Equal("Cannot edit paid PO.", Said.Last)
        End Using
        ' DBPAYEE holds supplier id 1, POID holds the paid PO and ISAP is set, with the edited
        ' amount of 4500.
        Assert.Equal("1 1 1 4500", String.Join(" ", Q("SELECT DBPAYEE, POID, ISAP, DBAMT FROM TBLDISBURSEMENT").Rows(0).ItemArray))
    End Sub
End Class
