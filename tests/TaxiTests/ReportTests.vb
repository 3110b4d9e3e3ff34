''' <summary>
''' Runs the reports form against a freshly reset, seeded database and checks the grid rows and the
''' lbAmt total. Generate picks the report and either one date or a range through the form's own
''' controls, then presses generate, so each check reads the result of the latest call. The second
''' test saves a company name in settings and expects it on the printing form that the print button
''' opens.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' Seeds remittances of 1000, 1100 and 1200 on 10 to 12 March, and four disbursements split by
    ''' DBTYPEID between reports 1 and 2.
    ''' </summary>
    Private Sub Data()
        Dim d As Date = #3/10/2026#
        Q("INSERT INTO TBLAPPROVER (APPID, APPNAME, APPREALNAME) VALUES (1, 'rosa', 'ROSA REYES')")
        Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (1, 'ALAN')")
        Q("INSERT INTO TBLSUPPLIERS VALUES (1, 'AUTO SUPPLY', '', '', '')")
        Q("INSERT INTO TBLTAXIUNITS (UID, UNUM, UPLATE, RATEID, DID) VALUES (1, 'T1', 'PLT1', 1, 1)")
        For i As Integer = 0 To 2
            Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (@p0, 1, 1, @p1)", i + 1, d.AddDays(i))
            ' Stamped at 20:00, so the single-date report must match by day: 3/11 yields only the
            ' 1100 row.
            Q("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE, ISAR, RATEID) VALUES (@p0, @p0, @p1, @p2, 0, 1)", i + 1, 1000 + i * 100, d.AddDays(i).AddHours(20))
        Next
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBCVNO, DBDATE, DBPAYEE, DBDESC, DBAMT, TYPEID, APPID, ISAR, ISAP) VALUES (1, 1, 'C1', @p0, 'MERALCO', 'POWER', 150, 2, 1, 0, 0)", d)
        ' Payee '1' is expected to show as driver ALAN on this ISAR row, but as supplier AUTO
        ' SUPPLY on the ISAP row below.
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBCVNO, DBDATE, DBPAYEE, DBDESC, DBAMT, TYPEID, APPID, ISAR, ISAP) VALUES (2, 1, 'C2', @p0, '1', 'ADVANCE', 50, 3, 1, 1, 0)", d)
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBCVNO, DBDATE, DBPAYEE, DBDESC, DBAMT, TYPEID, APPID, ISAR, ISAP) VALUES (3, 2, 'K1', @p0, '1', 'TIRES', 4000, 5, 1, 0, 1)", d.AddDays(1))
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBCVNO, DBDATE, DBPAYEE, DBDESC, DBAMT, TYPEID, APPID, ISAR, ISAP) VALUES (4, 2, 'K2', @p0, 'BIR', 'TAX', 700, 2, 1, 0, 0)", d.AddDays(5))
    End Sub

    Private Sub Generate(r As Form, report As Integer, d1 As Date, Optional d2 As Date = Nothing)
        Ctl(Of ComboBox)(r, "cmbReport").SelectedIndex = report
        ' The default Date in d2 selects single-date mode cb3 and leaves dt2 alone; any other
        ' value selects range mode cb4.
        Ctl(Of RadioButton)(r, If(d2 = Nothing, "cb3", "cb4")).Checked = True
        Ctl(Of DateTimePicker)(r, "dt1").Value = d1
        If d2 <> Nothing Then Ctl(Of DateTimePicker)(r, "dt2").Value = d2
        Press(r, "btnGenerate")
    End Sub

    <Fact>
    Public Sub RemittanceAndDisbursementReportsForADateAndARange()
        Fresh()
        Data()
        Using r As New FRMREPORTS
            r.Show()
            Generate(r, 0, #3/11/2026#)
            Assert.Equal({"ALAN T1 PLT1 1100"}, Cells(r).Select(Function(c) String.Join(" ", c.Skip(1))))
            Assert.Equal("1,100.00", Ctl(Of Label)(r, "lbAmt").Text)
            ' All three remittances fall in the range: 1000 + 1100 + 1200 = 3,300.00.
            Generate(r, 0, #3/10/2026#, #3/12/2026#)
            Assert.Equal("3,300.00", Ctl(Of Label)(r, "lbAmt").Text)

            Generate(r, 1, #3/10/2026#)
            Assert.Equal({"C1 MERALCO 150", "C2 ALAN 50"}, Cells(r).Select(Function(c) String.Join(" ", c(1), c(3), c(5))))
            Assert.Equal("200.00", Ctl(Of Label)(r, "lbAmt").Text)
            ' K2 on 15 March, the range's last day, still counts, so the range is inclusive: 4000
            ' + 700 = 4,700.
            Generate(r, 2, #3/10/2026#, #3/15/2026#)
            Assert.Equal({"K1 AUTO SUPPLY 4000", "K2 BIR 700"}, Cells(r).Select(Function(c) String.Join(" ", c(1), c(3), c(5))))
            Assert.Equal("4,700.00", Ctl(Of Label)(r, "lbAmt").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReportHeaderCarriesTheNameSavedInSettings()
        Fresh()
        Data()
        Using s As New FRMSETTINGS
            s.Show()
            SetText(s, "txtName", "METRO CABS")
            Expect("OK")
            Press(s, "btnSave")
        End Using
        Dim header As String = Nothing
        Using r As New FRMREPORTS
            r.Show()
            Generate(r, 0, #3/11/2026#)
            Expect(InSteps(Sub(f)
                               header = CType(f, FRMPRINTING).compName
                               f.Close()
                           End Sub))
            Press(r, "btnPrint")
        End Using
        Assert.Equal("METRO CABS", header)
    End Sub
End Class
