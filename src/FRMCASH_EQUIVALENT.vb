' Builds a daily cash summary for the date picked in dt, spread over four grids: dg holds the
' beginning balance, remittances, AR payments, type-1 disbursements and deposits. dg1 holds the
' beginning balance, deposits and type-2 disbursements, dg2 holds a collection subset, and dg3
' holds denomination counts. Clicking View or pressing F5 rebuilds the labelled rows, fills
' amounts from per-date database sums through SQLControls, then runs calc to compute running
' balances and label totals. The fill steps address cells by fixed row and column index, so they
' must follow addRowDescription's row setup and precede calc. A timer flashes the collection and
' denomination totals when they differ.
Imports Taxi_Management_System.modFunctions
Public Partial Class FRMCASH_EQUIVALENT	
	Public Sub New()
		InitializeComponent()		
	End Sub	
	Sub BtnCloseClick(sender As System.Object, e As System.EventArgs)
		Me.Close()
	End Sub
	''' <summary>
	''' Each grid is docked to fill its own parent and raised above sibling controls there.
	''' </summary>
	Sub FRMCASH_EQUIVALENTLoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		dg.BringToFront()
		
		dg1.Dock = DockStyle.Fill
		dg1.BringToFront()
		
		dg2.Dock = DockStyle.Fill
		dg2.BringToFront()
		
		dg3.Dock = DockStyle.Fill
		dg3.BringToFront()
		
		
	End Sub	
	Sub BtnViewClick(sender As System.Object, e As System.EventArgs)
		addRowDescription()
	End Sub
	''' <summary>
	''' Rows are cleared and re-added in a fixed order that every get method and calc rely on by
	''' index. Column 1 holds amounts that are added, column 2 amounts that are subtracted, and
	''' column 3 the running balance, so reordering or inserting a row shifts which figure lands
	''' where.
	''' </summary>
	Sub addRowDescription()
		dg.Rows.Clear()
		dg1.Rows.Clear()
		dg2.Rows.Clear()
		dg3.Rows.Clear()
		
		dg.Rows.Add("Beginning Balance", Nothing, Nothing, Nothing)
		dg.Rows.Add("Remittance", Nothing, Nothing, Nothing)
		dg.Rows.Add("Payments from AR", Nothing, Nothing, Nothing)
		dg.Rows.Add("Cash Disbursement", Nothing, Nothing, Nothing)
		dg.Rows.Add("Deposited", Nothing, Nothing, Nothing)
		dg.Rows.Add("Ending Balance", Nothing, Nothing, Nothing)
		
		dg1.Rows.Add("Beginning Balance", Nothing, Nothing, Nothing)
		dg1.Rows.Add("Deposited", Nothing, Nothing, Nothing)
		dg1.Rows.Add("Check Disbursement", Nothing, Nothing, Nothing)
		dg1.Rows.Add("Ending Balance", Nothing, Nothing, Nothing)
		
		dg2.Rows.Add("Remittance", Nothing, Nothing, Nothing)
		dg2.Rows.Add("Payments from AR", Nothing, Nothing, Nothing)
		dg2.Rows.Add("Cash Disbursement", Nothing, Nothing, Nothing)
		
		dg3.Rows.Add("Check", Nothing, Nothing)
		dg3.Rows.Add("1000s", Nothing, Nothing)
		dg3.Rows.Add("500s", Nothing, Nothing)
		dg3.Rows.Add("200s", Nothing, Nothing)
		dg3.Rows.Add("100s", Nothing, Nothing)
		dg3.Rows.Add("50s", Nothing, Nothing)
		dg3.Rows.Add("20s", Nothing, Nothing)
		dg3.Rows.Add("Coins", Nothing, Nothing)
		
		' Runs before the fills so that columns are sized and aligned, and calc runs last because
		' it reads the cells written by the calls before it.
		arrangeCol
		getCOH()
		getCIB()
		getDailyCollection()
		getDemonination
		calc()
		
	End Sub
	Sub getCOH()
		getBeginningCOH()
		getRemittance()
		getARPayments()
		getCashDB()
		getDeposit()
	End Sub
	Sub getBeginningCOH()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()		
		
		' Round-tripping the picked value through ToShortDateString and CDate drops the time part
		' before getLastDayEndingBalCOH is asked for the prior ending balance.
		dg.Rows(0).Cells(1).Value = cfrmt(getLastDayEndingBalCOH(CDate(dt.Value.ToShortDateString)))
	End Sub
	Sub getRemittance()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		' The second bound is the next day, so the half-open range (at or after the date and
		' before the next day) catches remittances stamped at any time of that day. For the 5th,
		' it matches rows from the 5th up to but excluding the 6th.
		_SQL.AddParam("@DATE2",dateadd(DateInterval.Day,1,dt.Value).ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(REMITAMT) AMT FROM TBLREMITTANCES WHERE REMITDATE >= @DATE1 AND REMITDATE < @DATE2")
		' SUM over no matching rows still returns one row with a DBNull value, which is shown as
		' zero instead.
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			dg.Rows(1).Cells(1).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg.Rows(1).Cells(1).Value = cfrmt(0)
		End If
	End Sub
	Sub getARPayments()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		' Unlike remittances, PDATE is compared for equality with the date parameter, not by a day
		' range.
		_SQL.ReadQuery("SELECT SUM(PAMT) AMT FROM TBLAR_PAYMENTS WHERE PDATE = @DATE1")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			dg.Rows(2).Cells(1).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg.Rows(2).Cells(1).Value = cfrmt(0)
		End If
	End Sub
	Sub getCashDB()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(DBAMT) AMT FROM TBLDISBURSEMENT WHERE DBDATE = @DATE1 AND DBTYPEID = 1")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			' Written to column 2, so calc subtracts it from the running balance.
			dg.Rows(3).Cells(2).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg.Rows(3).Cells(2).Value = cfrmt(0)
		End If
	End Sub
	Sub getDeposit()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(DEPAMT) AMT FROM TBLDEPOSIT WHERE DEPDATE = @DATE1")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			' The same deposit sum is subtracted here in dg but added in dg1 by getDepositCIB.
			dg.Rows(4).Cells(2).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg.Rows(4).Cells(2).Value = cfrmt(0)
		End If
	End Sub
	Sub getCIB()
		getBeginningCIB()
		getDepositCIB()
		getCheckDB()
	End Sub
	Sub getBeginningCIB()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()		
		
		' Same date truncation as in getBeginningCOH, but the value comes from
		' getLastDayEndingBalCIB.
		dg1.Rows(0).Cells(1).Value = cfrmt(getLastDayEndingBalCIB(CDate(dt.Value.ToShortDateString)))
	End Sub
	Sub getDepositCIB()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(DEPAMT) AMT FROM TBLDEPOSIT WHERE DEPDATE = @DATE1")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			dg1.Rows(1).Cells(1).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg1.Rows(1).Cells(1).Value = cfrmt(0)
		End If
	End Sub
	Sub getCheckDB()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(DBAMT) AMT FROM TBLDISBURSEMENT WHERE DBDATE = @DATE1 AND DBTYPEID = 2")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			' Type-2 disbursements are subtracted from dg1's balance, while type 1 goes to dg and
			' dg2.
			dg1.Rows(2).Cells(2).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg1.Rows(2).Cells(2).Value = cfrmt(0)
		End If
	End Sub
	''' <summary>
	''' Repeats the remittance, AR payment and type-1 disbursement queries into dg2, so its net
	''' lands in lbCol separately from dg's balance.
	''' </summary>
	Sub getDailyCollection()
		getRemittanceCol()
		getARPaymentsCol()
		getCashDBCol()
	End Sub
	Sub getRemittanceCol()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.AddParam("@DATE2",dateadd(DateInterval.Day,1,dt.Value).ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(REMITAMT) AMT FROM TBLREMITTANCES WHERE REMITDATE >= @DATE1 AND REMITDATE < @DATE2")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			dg2.Rows(0).Cells(1).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg2.Rows(0).Cells(1).Value = cfrmt(0)
		End If
	End Sub
	Sub getARPaymentsCol()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(PAMT) AMT FROM TBLAR_PAYMENTS WHERE PDATE = @DATE1")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			dg2.Rows(1).Cells(1).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg2.Rows(1).Cells(1).Value = cfrmt(0)
		End If
	End Sub
	Sub getCashDBCol()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT SUM(DBAMT) AMT FROM TBLDISBURSEMENT WHERE DBDATE = @DATE1 AND DBTYPEID = 1")
		If Not isdbnull(_SQL.ds.Tables(0).rows(0)("AMT")) Then
			dg2.Rows(2).Cells(2).Value = cfrmt(CDbl(_SQL.ds.Tables(0).rows(0)("AMT")))
		Else
			dg2.Rows(2).Cells(2).Value = cfrmt(0)
		End If
	End Sub
	Sub getDemonination()
		Dim _SQL as New SQLControls
		_SQL.InitConnection()
		_SQL.AddParam("@DATE1",dt.Value.ToShortDateString,DbType.DAte)
		_SQL.ReadQuery("SELECT * FROM TBLDENOMINATION WHERE DENDATE = @DATE1")
		
		' Only the first row for the date is used. When none exists, every count is set to "0" so
		' that calc's CDbl calls have a number to parse.
		If _SQL.ds.Tables(0).rows.count > 0 Then
			With _SQL.ds.Tables(0).rows(0)
				dg3.Rows(0).Cells(1).Value = .Item("CHECKS")
				dg3.Rows(1).Cells(1).Value = .Item("S1000")
				dg3.Rows(2).Cells(1).Value = .Item("S500")
				dg3.Rows(3).Cells(1).Value = .Item("S200")
				dg3.Rows(4).Cells(1).Value = .Item("S100")
				dg3.Rows(5).Cells(1).Value = .Item("S50")
				dg3.Rows(6).Cells(1).Value = .Item("S20")
				dg3.Rows(7).Cells(1).Value = .Item("COINS")
			End With
		Else	
			dg3.Rows(0).Cells(1).Value = "0"
			dg3.Rows(1).Cells(1).Value = "0"
			dg3.Rows(2).Cells(1).Value = "0"
			dg3.Rows(3).Cells(1).Value = "0"
			dg3.Rows(4).Cells(1).Value = "0"
			dg3.Rows(5).Cells(1).Value = "0"
			dg3.Rows(6).Cells(1).Value = "0"
			dg3.Rows(7).Cells(1).Value = "0"
		End If
		
	End Sub
	''' <summary>
	''' Each of the first three grids gets a running balance that carries from row to row. For dg
	''' with 1000 beginning, 500 remittance, 200 AR, 300 disbursement and 400 deposit, column 3
	''' reads 1000, 1500, 1700, 1400, 1000, and the empty Ending Balance row repeats 1000.
	''' </summary>
	Sub calc()
		Dim ctr as integer
		Dim v1,v2,_res as double 
		Dim v1a,v2a,rea as double 
		Dim v1b,v2b,rec as double 
		_res = 0
		rea = 0
		rec = 0
		
		For ctr = 0 To dg.Rows.Count - 1 Step 1
			v1 = 0
			v2 = 0
			' Unfilled cells hold Nothing rather than DBNull, and assigning Nothing to a Double
			' yields 0. Filled cells hold cfrmt strings that are converted back to Double
			' implicitly.
			If Not isdbnull(dg.Rows(ctr).Cells(1).Value) then
				v1 = dg.Rows(ctr).Cells(1).Value
			End If
			If Not isdbnull(dg.Rows(ctr).Cells(2).Value) then
				v2 = dg.Rows(ctr).Cells(2).Value
			End If
			_res += v1
			_res -= v2 
			dg.Rows(ctr).Cells(3).Value = cfrmt(_res)
			' Overwritten on every pass, so the label ends up showing the last row's balance.
			lbCOH.Text = cfrmt(_res)
		Next
		For ctr = 0 To dg1.Rows.Count - 1 Step 1
			v1a = 0
			v2a = 0
			If Not isdbnull(dg1.Rows(ctr).Cells(1).Value) then
				v1a = dg1.Rows(ctr).Cells(1).Value
			End If
			If Not isdbnull(dg1.Rows(ctr).Cells(2).Value) then
				v2a = dg1.Rows(ctr).Cells(2).Value
			End If
			rea += v1a
			rea -= v2a 
			dg1.Rows(ctr).Cells(3).Value = cfrmt(rea)
			lbCIB.Text = cfrmt(rea)
		Next
		For ctr = 0 To dg2.Rows.Count - 1 Step 1
			v1b = 0
			v2b = 0
			If Not isdbnull(dg2.Rows(ctr).Cells(1).Value) then
				v1b = dg2.Rows(ctr).Cells(1).Value
			End If
			If Not isdbnull(dg2.Rows(ctr).Cells(2).Value) then
				v2b = dg2.Rows(ctr).Cells(2).Value
			End If
			rec += v1b
			rec -= v2b 
			dg2.Rows(ctr).Cells(3).Value = cfrmt(rec)
			lbCol.Text = cfrmt(rec)
		Next
		
		' Each amount is the count times the row's face value, for example 3 in the 500s row gives
		' 1500. Checks and coins use a multiplier of 1, so their column 1 value is taken as an
		' amount already.
		dg3.Rows(0).Cells(2).Value = cfrmt(CDbl(dg3.Rows(0).Cells(1).Value) * 1)
		dg3.Rows(1).Cells(2).Value = cfrmt(CDbl(dg3.Rows(1).Cells(1).Value) * 1000)
		dg3.Rows(2).Cells(2).Value = cfrmt(CDbl(dg3.Rows(2).Cells(1).Value) * 500)
		dg3.Rows(3).Cells(2).Value = cfrmt(CDbl(dg3.Rows(3).Cells(1).Value) * 200)
		dg3.Rows(4).Cells(2).Value = cfrmt(CDbl(dg3.Rows(4).Cells(1).Value) * 100)
		dg3.Rows(5).Cells(2).Value = cfrmt(CDbl(dg3.Rows(5).Cells(1).Value) * 50)
		dg3.Rows(6).Cells(2).Value = cfrmt(CDbl(dg3.Rows(6).Cells(1).Value) * 20)
		dg3.Rows(7).Cells(2).Value = cfrmt(CDbl(dg3.Rows(7).Cells(1).Value) * 1)
		
		Dim _minus as double = 0
		' The summed amounts become lbDenom, which Timer1Tick compares against lbCol.
		For ctr = 0 To dg3.Rows.Count - 1 Step 1
			_minus += CDbl(dg3.Rows(ctr).Cells(2).Value)
		Next
		lbDenom.Text = cfrmt(_minus)
		
	End Sub
	''' <summary>
	''' The first column fills the spare width, and the amount columns size to their content and
	''' align right. Only dg3's count column is centred.
	''' </summary>
	Sub arrangeCol()
		With dg.Columns(0)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		With dg.Columns(1)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight		
		End With
		With dg.Columns(2)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		With dg.Columns(3)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		
		With dg1.Columns(0)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		With dg1.Columns(1)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		With dg1.Columns(2)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		With dg1.Columns(3)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		
		
		With dg2.Columns(0)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		With dg2.Columns(1)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight		
		End With
		With dg2.Columns(2)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		With dg2.Columns(3)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		
		
		With dg3.Columns(0)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		
		With dg3.Columns(1)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter		
		End With
		With dg3.Columns(2)
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		' Clears the default first-cell highlight left after rows are added.
		dg.ClearSelection()
		dg1.ClearSelection()
		dg2.ClearSelection()
		dg3.ClearSelection()
		
	End Sub
	''' <summary>
	''' Each of the four corner panels takes half the form width, and the top and bottom bands each
	''' take half the height less 50.
	''' </summary>
	Sub PnContResize(sender As System.Object, e As System.EventArgs)
		pnTopLeft.Width = Me.Width/2
		pnTopRight.Width = Me.Width/2
		pnBotLeft.Width = Me.Width/2
		pnBotRight.Width = Me.Width/2
		
		
		pnTop.Height = Me.Height / 2 - 50
		pnBot.Height = Me.Height / 2 - 50
	End Sub
	Sub BtnDenominationClick(sender As System.Object, e As System.EventArgs)
		With FRMDENOMINATION_ENTRY1
			' Hands the picked date to the entry form through its default instance before showing
			' it modally.
			.date1 = dt.Value
			.ShowDialog
		End With
	End Sub
	Sub BtnNewClick(sender As System.Object, e As System.EventArgs)
		With FRMVAULT_ENTRY
			.dt = dt.Value
			' Reads the collection total back from the label text, so View must have run for the
			' text to parse as a number.
			.amt = CDbl(lbCol.Text)
			.ShowDialog
		End With	
	End Sub
	''' <summary>
	''' F5 repeats the View action, and F12 has a case with no action.
	''' </summary>
	Sub FRMCASH_EQUIVALENTKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F5
				addRowDescription
			Case Keys.F12
		End Select
	End Sub
	
	Sub Timer1Tick(sender As System.Object, e As System.EventArgs)
		' While the two totals differ, each tick swaps the colour between red and white so both
		' labels flash. Once they match, both stay white.
		If CDbl(lbCol.Text) <> CDbl(lbDenom.Text) Then
			If lbCol.ForeColor = Color.White Then
				lbCol.ForeColor = Color.Red
				lbDenom.ForeColor = Color.Red
			Else
				lbCol.ForeColor = Color.White
				lbDenom.ForeColor = Color.White
			End If
		Else
			lbCol.ForeColor = Color.White
			lbDenom.ForeColor = Color.White
		End If
	End Sub
	Sub TxtVaultClick(sender As System.Object, e As System.EventArgs)
		' Opens the default instance of FRMVAULT modally, with no values passed from this form.
		FRMVAULT.ShowDialog
	End Sub	
End Class
