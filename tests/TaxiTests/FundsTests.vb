''' <summary>The money and dispatch rules of modFunctions, and the dashboard that shows them.</summary>
Public Class FundsTests
    Private Sub Money()
        ' Opening balances are 1000 cash and 5000 bank. Yesterday has a remittance of 500, an AR
        ' payment of 200, a type 1 disbursement of 300, a type 2 disbursement of 700 and a deposit
        ' of 400. Today has a remittance of 70 and a type 1 disbursement of 99.
        Dim y As Date = Today.AddDays(-1)
        Q("UPDATE TBLBEG_COH SET COHAMT = 1000")
        Q("UPDATE TBLBEG_CIB SET CIBAMT = 5000")
        Q("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE) VALUES (1, 1, 500, @p0)", y.AddHours(15))
        Q("INSERT INTO TBLREMITTANCES (REMITID, DPID, REMITAMT, REMITDATE) VALUES (2, 2, 70, @p0)", Today.AddHours(8))
        Q("INSERT INTO TBLAR_PAYMENTS VALUES (1, 1, @p0, 200)", y)
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBDATE, DBAMT) VALUES (1, 1, @p0, 300)", y)
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBDATE, DBAMT) VALUES (2, 2, @p0, 700)", y)
        Q("INSERT INTO TBLDISBURSEMENT (DBID, DBTYPEID, DBDATE, DBAMT) VALUES (3, 1, @p0, 99)", Today)
        Q("INSERT INTO TBLDEPOSIT VALUES (1, @p0, 'BPI', '', 400)", y)
    End Sub

    <Fact>
    Public Sub OpeningBalancesCountOnlyWhatCameBeforeTheDay()
        Fresh()
        Money()
        ' Only yesterday's entries count for today, so cash is 1000+500+200-300-400 = 1000. The
        ' deposit moves 400 into the bank, so the bank is 5000+400-700 = 4700. Type 1
        ' disbursements hit cash and type 2 hit the bank.
        Assert.Equal(1000.0 + 500 + 200 - 300 - 400, getLastDayEndingBalCOH(Today))
        Assert.Equal(5000.0 + 400 - 700, getLastDayEndingBalCIB(Today))
        ' Nothing precedes yesterday, so cash stays at the opening 1000.
        Assert.Equal(1000.0, getLastDayEndingBalCOH(Today.AddDays(-1)))
        ' Tomorrow also counts today's +70 and -99, giving 971.
        Assert.Equal(1000.0 + 500 + 70 + 200 - 300 - 99 - 400, getLastDayEndingBalCOH(Today.AddDays(1)))
    End Sub

    <Fact>
    Public Sub LeaveCountsOnBothEndsAndCancelledDispatchesDoNot()
        Fresh()
        Q("INSERT INTO TBLDRIVER_LOA (LOAID, DID, STARTDATE, ENDDATE) VALUES (1, 4, '2026-03-10', '2026-03-12')")
        ' Both ends of the leave count, and a late hour on the end day still counts. Another
        ' driver is not on leave.
        Assert.False(isOnLOA(4, #3/9/2026#))
        Assert.True(isOnLOA(4, #3/10/2026#))
        Assert.True(isOnLOA(4, #3/12/2026 11:00:00 PM#))
        Assert.False(isOnLOA(4, #3/13/2026#))
        Assert.False(isOnLOA(5, #3/11/2026#))

        ' A cancelled dispatch counts for neither the unit nor the driver.
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE, ISCANCELLED) VALUES (1, 7, 4, @p0, 1)", Today)
        Assert.False(isDispatched(7, Today))
        Assert.False(isDriverDispatched(4, Today))
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (2, 7, 4, @p0)", Today)
        ' A time of day on today's date matches, and tomorrow does not.
        Assert.True(isDispatched(7, Now))
        Assert.True(isDriverDispatched(4, Today))
        Assert.False(isDispatched(7, Today.AddDays(1)))
    End Sub

    <Fact>
    Public Sub DashboardShowsTodaysOpeningBalancesAndLiveDispatches()
        Fresh()
        Money()
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (1, 1, 1, @p0)", Today)
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE, ISCANCELLED) VALUES (2, 2, 2, @p0, 1)", Today)
        Q("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE) VALUES (3, 3, 3, @p0)", Today.AddDays(-1))
        Using m As New MainForm
            m.Show()
            ' The handler is called directly with no sender, and the dashboard opens as the only
            ' MDI child.
            m.BtnDashboardClick(Nothing, Nothing)
            Dim d As Form = m.MdiChildren.Single
            ' The labels show the same opening balances computed for today above. Only dispatch 1
            ' counts, since 2 is cancelled and 3 was yesterday.
            Assert.Equal("1,000.00", Ctl(Of Label)(d, "lbCOH").Text)
            Assert.Equal("4,700.00", Ctl(Of Label)(d, "lbCIB").Text)
            Assert.Equal("1", Ctl(Of Label)(d, "lbDispatched").Text)
        End Using
    End Sub
End Class
