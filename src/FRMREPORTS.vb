' Shows three daily reports (remittances, cash disbursements and check disbursements) in a grid,
' totals their amount column and hands the grid to a print preview form. genData picks the query
' method from the cmbReport index. The checked option among cb1 to cb4 decides which date filter
' is added, reading dt1 and dt2. Each query method binds its result to dg, lays out the columns
' and stores the amount column index in amtCol. It then calls calc, which sums that column into
' lbAmt, and footer, which sizes lbAmt to the columns up to it. printing passes dg, the report
' title, the date range and that total to FRMPRINTING.
Imports FirebirdSql.Data.FirebirdClient

Public Partial Class FRMREPORTS
	
	#Region "PRIVATE METHODS"
	
	''' <summary>
	''' Grid index of the column calc sums. An Integer compared with Nothing is compared with 0, so
	''' footer and printing treat 0 as having no amount column. 0 is also its value before any
	''' report runs.
	''' </summary>
	Private amtCol As Integer
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	
	#End Region

	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	

	''' <summary>
	''' Bringing the docked grid to the front makes it the last control docked, so it fills only the
	''' space the other docked controls leave.
	''' </summary>
	Sub FRMREPORTSLoad(sender As Object, e As EventArgs)
		'Dock Datagrid to fill form
		dg.Dock = DockStyle.Fill
		dg.BringToFront()
		'Load Combobox DataSoruce
		loadReportType()
	End Sub
	
	''' <summary>
	''' The keys 0 to 2 line up with the SelectedIndex tests in genData and toPrint. Binding a
	''' Dictionary through a BindingSource makes each item a KeyValuePair, which is why Value is
	''' shown and printing casts SelectedItem back to that type.
	''' </summary>
	Sub loadReportType()
		Dim reportType As New Dictionary(Of Integer, String)
			reportType.Add(0,"DAILY REMITTANCE REPORT")
			reportType.Add(1,"DAILY CASH DISBURSEMENT REPORT")
			reportType.Add(2,"DAILY CHECK DISBURSEMENT REPORT")
			
		cmbReport.DataSource = New BindingSource(reportType, Nothing)
		cmbReport.DisplayMember = "Value"
		cmbReport.ValueMember = "Key"
		cmbReport.SelectedIndex = 0
	End Sub
	
	Sub BtnGenerateClick(sender As Object, e As EventArgs)
		genData()
	End Sub
	
	''' <summary>
	''' If no index matches, the grid stays unbound.
	''' </summary>
	Sub genData()
		'Clear grid to load new data
		dg.DataSource = Nothing
		
		'Check selected reports to view
		If cmbReport.SelectedIndex = 0 Then
			dailyRemittance()
		ElseIf cmbReport.SelectedIndex = 1 Then
			dailyCash()
		ElseIf cmbReport.SelectedIndex = 2 Then
			dailyCheck()
		End If
		
	End Sub
	
	''' <summary>
	''' The derived PLATE joins the unit number and the plate with a space. The result columns are 0
	''' REMIT_DATE, 1 DRIVER, 2 UNIT_PLATE_NO and 3 AMOUNT, and the layout below depends on that
	''' order.
	''' </summary>
	Sub dailyRemittance()
		Dim sql As New SQLControls
		sql.InitConnection()
		Dim q As String = "Select DPDATE REMIT_DATE, DNAME DRIVER, PLATE UNIT_PLATE_NO, REMITAMT AMOUNT FROM TBLREMITTANCES A " & _
					vbTab & vbTab & vbTab & "INNER JOIN (Select DPID, DNAME, DPDATE, UNUM||' '||UPLATE PLATE " & _
					vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM TBLTAXI_DISPATCHING X " & _
					vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN TBLDRIVERS Y On Y.DID = X.DID " & _
					vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN TBLTAXIUNITS Z ON Z.UID = X.UID) B ON B.DPID = A.DPID "

		' The options are tested in order, so the first checked one sets the filter. With none
		' checked, the query has no WHERE clause.
		If cb1.Checked = True Then
			' cb1 passes dt1 as it stands, which Cb1CheckedChanged has set to 1/1/1970, so nearly
			' all rows match.
			sql.AddParam("@date", dt1.Value,DbType.Date)
			q += "WHERE REMITDATE >= @date "
		ElseIf cb2.Checked = True Then
			' The short date string drops the time of day. The upper bound is the next day and is
			' excluded, so a pick of 03/15 takes 03/15 only.
			sql.AddParam("@date1", dt1.Value.ToShortDateString, DbType.Date)	
			sql.AddParam("@date2", DateAdd(DateInterval.Day,1,dt1.Value).ToShortDateString, DbType.Date)					
			q += "WHERE REMITDATE >= @date1 and REMITDATE < @date2 "
		ElseIf cb3.Checked = True Then
			' cb3 uses the same one-day range as cb2, but the day is picked by the user in dt1.
			sql.AddParam("@date1", dt1.Value.ToShortDateString, DbType.Date)	
			sql.AddParam("@date2", DateAdd(DateInterval.Day,1,dt1.Value).ToShortDateString, DbType.Date)				
			q += "WHERE REMITDATE >= @date1 and REMITDATE < @date2 "
		ElseIf cb4.Checked = True Then
			sql.AddParam("@date1", dt1.Value.ToShortDateString, DbType.Date)	
			' The range end is dt2 plus one day, and the range stops before it.
			sql.AddParam("@date2", DateAdd(DateInterval.Day,1,dt2.Value).ToShortDateString, DbType.Date)				
			q += "WHERE REMITDATE >= @date1 and REMITDATE < @date2 "
		End If
		sql.ReadQuery(q)
		dg.DataSource = sql.ds.Tables(0)
		
		'Set column with and align column
		For x = 0 to 3
			dg.Columns(x).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		Next
		dg.Columns(0).DefaultCellStyle.Format = "MM/dd/yyyy"
		' After the other columns size to their cells, DRIVER takes the width that is left, and
		' toPrint passes 1 as this report's rubberCol.
		dg.Columns(1).AutoSizeMode =DataGridViewAutoSizeColumnMode.Fill
		dg.Columns(3).DefaultCellStyle.Format = "N2"
		dg.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		' calc, footer and printing all read this index to find AMOUNT.
		amtCol = 3
		
		calc()
	End Sub
	
	''' <summary>
	''' Joins each disbursement to its type, approver and optional charge, expense, unit and admin
	''' lookups. It then swaps payee IDs for names before binding.
	''' </summary>
	Sub dailyCash()
		Dim sql As New SQLControls
		sql.InitConnection()
		Dim q As String = "Select DBID, DBCVNO CD_NO, DBPAYEE, DBDESC PARTICULARS, DBAMT AMOUNT, " & _
			vbTab & vbTab & vbTab & "TYPEDESC DISBURSEMENT_FOR, CTDESC IF_OPERATIONS, EXPDESC OPERATION_TYPE, " & _
			vbTab & vbTab & vbTab & "UNUM||' '||UPLATE CHARGE_TO_UNIT, ADEXPDESC IF_ADMIN, APPNAME APPROVED_BY, ISAP, ISAR " & _
			vbTab & vbTab & vbTab & "FROM TBLDISBURSEMENT A" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLDISBURSEMENT_TYPE1 B On B.DBTYPEID = A.DBTYPEID" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLDISBURSEMENT_TYPE C On C.TYPEID = A.TYPEID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLOPERATION_CHARGETYPE D On D.CTID = A.CTID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLOPERATION_EXPENSE E On E.EXPID = A.EXPID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLTAXIUNITS F On F.UID = A.UID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLADMIN_EXPENSE G On G.ADEXPID = A.ADEXPID " & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLAPPROVER H ON H.APPID = A.APPID "
			
		If cb1.Checked = True Then
			sql.AddParam("@date", dt1.Value,DbType.Date)
			q += "WHERE DBDATE >= @date "
		ElseIf cb2.Checked = True Then
			' Unlike the remittance report, the cash and check reports compare DBDATE with dt1
			' directly instead of a next-day range.
			sql.AddParam("@date", dt1.Value, DbType.Date)	
			q += "WHERE DBDATE = @date "
		ElseIf cb3.Checked = True Then
			sql.AddParam("@date", dt1.Value, DbType.Date)	
			q += "WHERE DBDATE = @date "
		ElseIf cb4.Checked = True Then
			sql.AddParam("@date1", dt1.Value, DbType.Date)	
			sql.AddParam("@date2", dt2.Value,DbType.Date)	
			' BETWEEN keeps both ends, so 03/01 to 03/05 covers five days.
			q += "WHERE DBDATE BETWEEN @date1 and @date2 "
		End If
		' Limits the rows to disbursement type 1. The text is appended after whichever date clause
		' was added.
		q += "AND A.DBTYPEID = 1"
		sql.ReadQuery(q)
		' The cash rows are kept in their own variable before sql is queried again for the driver
		' and supplier lookups.
		Dim dtCash As DataTable = sql.ds.Tables(0)
		sql.ReadQuery("SELECT * FROM TBLDRIVERS")
		Dim dtDrivers As DataTable = sql.ds.Tables(0)
		sql.ReadQuery("SELECT * FROM TBLSUPPLIERS")
		Dim dtSuppliers As DataTable = sql.ds.Tables(0)
		' Inserting PAYEE at ordinal 3 moves PARTICULARS to 4 and AMOUNT to 5. DBPAYEE stays at 2,
		' and ISAP and ISAR end at 12 and 13, the positions the layout code below uses.
		dtCash.Columns.Add("PAYEE").SetOrdinal(3)
		For Each rCash As DataRow In dtCash.Rows
			rCash("PAYEE") = rCash("DBPAYEE")
			' When ISAR is 1, the payee value is read as a driver DID and replaced by DNAME. When
			' ISAP is 1, it is read as a SUPID and replaced by SUPNAME. With no flag or no match,
			' the raw DBPAYEE text stays, and CInt needs a numeric value whenever a flag is 1.
			If CInt(rCash("ISAR")) = 1 Then
				Dim rDriver As DataRow() = dtDrivers.Select("DID = " & CInt(rCash("PAYEE")))
				If rDriver.Count > 0 Then
					rCash("PAYEE") = rDriver(0)("DNAME")
				End If
			End If
			If CInt(rCash("ISAP")) = 1 Then
				Dim rSup As DataRow() = dtSuppliers.Select("SUPID = " & CInt(rCash("PAYEE")))
				If rSup.Count > 0 Then
					rCash("PAYEE") = rSup(0)("SUPNAME")
				End If
			End If
		Next
		
		dg.DataSource = dtCash
		
		'Set column with and align column
		For x = 0 to 11
			dg.Columns(x).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		Next
		' Hides DBID, the raw DBPAYEE and the two flag columns, leaving the resolved PAYEE on
		' show.
		dg.Columns(0).Visible = false
		dg.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
		dg.Columns(1).Width = 50
		dg.Columns(2).Visible = false
		dg.Columns(12).Visible = false
		dg.Columns(13).Visible = false
		dg.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		dg.Columns(5).DefaultCellStyle.Format = "N2"
		dg.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		' Column 5 is AMOUNT after PAYEE was inserted.
		amtCol = 5
		
		calc()
	End Sub
	
	''' <summary>
	''' Same query, payee lookup and layout as dailyCash, but filtered to disbursement type 2.
	''' </summary>
	Sub dailyCheck()
		Dim sql As New SQLControls
		sql.InitConnection()
		Dim q As String = "Select DBID, DBCVNO CD_NO, DBPAYEE, DBDESC PARTICULARS, DBAMT AMOUNT, " & _
			vbTab & vbTab & vbTab & "TYPEDESC DISBURSEMENT_FOR, CTDESC IF_OPERATIONS, EXPDESC OPERATION_TYPE, " & _
			vbTab & vbTab & vbTab & "UNUM||' '||UPLATE CHARGE_TO_UNIT, ADEXPDESC IF_ADMIN, APPNAME APPROVED_BY, ISAP, ISAR " & _
			vbTab & vbTab & vbTab & "FROM TBLDISBURSEMENT A" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLDISBURSEMENT_TYPE1 B On B.DBTYPEID = A.DBTYPEID" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLDISBURSEMENT_TYPE C On C.TYPEID = A.TYPEID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLOPERATION_CHARGETYPE D On D.CTID = A.CTID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLOPERATION_EXPENSE E On E.EXPID = A.EXPID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLTAXIUNITS F On F.UID = A.UID " & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLADMIN_EXPENSE G On G.ADEXPID = A.ADEXPID " & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLAPPROVER H ON H.APPID = A.APPID "
			
		If cb1.Checked = True Then
			sql.AddParam("@date", dt1.Value,DbType.Date)
			q += "WHERE DBDATE >= @date "
		ElseIf cb2.Checked = True Then
			sql.AddParam("@date", dt1.Value, DbType.Date)	
			q += "WHERE DBDATE = @date "
		ElseIf cb3.Checked = True Then
			sql.AddParam("@date", dt1.Value, DbType.Date)	
			q += "WHERE DBDATE = @date "
		ElseIf cb4.Checked = True Then
			sql.AddParam("@date1", dt1.Value, DbType.Date)	
			sql.AddParam("@date2", dt2.Value,DbType.Date)	
			q += "WHERE DBDATE BETWEEN @date1 and @date2 "
		End If
		q += "AND A.DBTYPEID = 2"
		sql.ReadQuery(q)
		Dim dtCash As DataTable = sql.ds.Tables(0)
		sql.ReadQuery("SELECT * FROM TBLDRIVERS")
		Dim dtDrivers As DataTable = sql.ds.Tables(0)
		sql.ReadQuery("SELECT * FROM TBLSUPPLIERS")
		Dim dtSuppliers As DataTable = sql.ds.Tables(0)
		dtCash.Columns.Add("PAYEE").SetOrdinal(3)
		For Each rCash As DataRow In dtCash.Rows
			rCash("PAYEE") = rCash("DBPAYEE")
			If CInt(rCash("ISAR")) = 1 Then
				Dim rDriver As DataRow() = dtDrivers.Select("DID = " & CInt(rCash("PAYEE")))
				If rDriver.Count > 0 Then
					rCash("PAYEE") = rDriver(0)("DNAME")
				End If
			End If
			If CInt(rCash("ISAP")) = 1 Then
				Dim rSup As DataRow() = dtSuppliers.Select("SUPID = " & CInt(rCash("PAYEE")))
				If rSup.Count > 0 Then
					rCash("PAYEE") = rSup(0)("SUPNAME")
				End If
			End If
				
		Next
		
		dg.DataSource = dtCash
		
		'Set column with and align column
		For x = 0 to 11
			dg.Columns(x).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		Next
		dg.Columns(0).Visible = false
		dg.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
		dg.Columns(1).Width = 50
		dg.Columns(2).Visible = false
		dg.Columns(12).Visible = false
		dg.Columns(13).Visible = false
		dg.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		dg.Columns(5).DefaultCellStyle.Format = "N2"
		dg.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		amtCol = 5
		
		calc()
	End Sub
	
	''' <summary>
	''' Lists job orders with unit, mechanic, driver, requester and approver names, filtered by
	''' JOTIMEIN.
	''' </summary>
	Sub jobOrder()
		Dim sql As New SQLControls
		sql.InitConnection()

		Dim q As String = "Select JOID, JOFORMNO FORM_NO, UNUM||' '||UPLATE UNIT, JOTIMEIN TIMEIN, " & _
			vbTab & vbTab & vbTab & "JOTIMEOUT, MNAME MECHANIC, COMPLAIN, REMARKS, DNAME DRIVER, " & _
			vbTab & vbTab & vbTab & "D.APPNAME REQUESTED_BY, E.APPNAME APPROVED_BY " & _
			vbTab & vbTab & vbTab & "FROM TBLTAXI_JOBORDER A " & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLDRIVERS B On B.DID = A.DID" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLTAXIUNITS C On C.UID = A.UID" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLAPPROVER D On D.APPID = A.REQBY" & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLAPPROVER E On E.APPID = A.APPBY" & _
			vbTab & vbTab & vbTab & "LEFT JOIN TBLMECHANIC F ON F.MID = A.MID "
		If cb1.Checked = True Then
			sql.AddParam("@date", dt1.Value,DbType.Date)
			q += "WHERE JOTIMEIN >= @date "
		ElseIf cb2.Checked = True Then
			sql.AddParam("@date", dt1.Value, DbType.Date)	
			q += "WHERE JOTIMEIN = @date "
		ElseIf cb3.Checked = True Then
			sql.AddParam("@date", dt1.Value, DbType.Date)	
			q += "WHERE JOTIMEIN = @date "
		ElseIf cb4.Checked = True Then
			sql.AddParam("@date1", dt1.Value, DbType.Date)	
			sql.AddParam("@date2", dt2.Value,DbType.Date)	
			q += "WHERE JOTIMEIN BETWEEN @date1 and @date2 "
		End If
		
		' On failure, only the error text is shown and dg keeps its previous binding.
		If sql.ReadQuery(q) = False Then
			MsgBox(sql.errexception)
		Else
			dg.DataSource = sql.ds.Tables(0)

			'Set column with and align column
			For x = 0 to 10
				dg.Columns(x).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			Next
			dg.Columns(0).Visible = false
			dg.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
			' Setting 0 makes footer and printing skip the total. calc is not called, so lbAmt
			' keeps its last text.
			amtCol = 0
		End If
		
	End Sub
	
	Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' The 1970 start lets the >= filter take all later rows, and printing shows it as the
		' start of the range.
		dt1.Value = #1/1/1970#
		dt1.Enabled = False
		dt2.Enabled = False
	End Sub
	
	Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
		' cb2 fixes dt1 to the current date and locks both pickers.
		dt1.Value = Now()
		dt1.Enabled = False
		dt2.Enabled = False
	End Sub
	
	Sub Cb3CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = True
		dt2.Enabled = False
	End Sub
	
	Sub Cb4CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = True
		dt2.Enabled = True
	End Sub
	
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		toPrint()
	End Sub
	
	''' <summary>
	''' Each report's rubberCol is the column set to Fill in its layout: 1 is DRIVER, 3 is PAYEE and
	''' 6 matches the column jobOrder fills. The second argument is 1 for portrait and 2 for
	''' landscape.
	''' </summary>
	Sub toPrint()
		'Check Selected report to preview
		If cmbReport.SelectedIndex = 0 Then
			printing(1,1)
		ElseIf cmbReport.SelectedIndex = 1 Then
			printing(3,2)
		ElseIf cmbReport.SelectedIndex = 2 Then
			printing(3,2)
		ElseIf cmbReport.SelectedIndex = 3 Then
			printing(6,2)
		End If
	End Sub
	
	Sub printing(rubberCol As Integer, orientation As Integer)
		'Date Range text to display in printout
		Dim dtRange As String = Nothing
		' cb1 and cb4 print dt1 - dt2, so cb1 shows 1/1/1970 up to whatever dt2 holds.
		If cb2.Checked = True Or cb3.Checked = True Then
			dtRange = dt1.Value.ToShortDateString
		Else 
			dtRange = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
		End If
		
		'Parameter to be passed to FORMPRINTING
		With FRMPRINTING
			.nuleft.Value = 0.3
			.nuright.Value = 0.3
			.compName = compName
			.headerText = CType(cmbReport.SelectedItem,KeyValuePair(Of Integer, String)).Value
			.dateRange = dtRange
			.dg = dg
			.rubberCol = rubberCol
			If orientation = 1 Then
				.rbPortrait.Checked = True
			Else
				.rbLandscape.Checked = True
			End If
			
			' Only the first footer carries the total, printed under the amount column. An amtCol
			' of 0 sends no total.
			If Not amtCol = Nothing Then
				.foot1text = lbAmt.Text
				.foot1col = amtCol
			Else
				.foot1text = Nothing
				.foot1col = Nothing
			End If
			.foot2text = Nothing
			.foot3text = Nothing
			.foot4text = Nothing
			.foot5text = Nothing
			.foot6text = Nothing
			.foot2col = Nothing
			.foot3col = Nothing
			.foot4col = Nothing
			.foot5col = Nothing
			.foot6col = Nothing
			
			.headerLeftLabel1 = Nothing
			.headerLeftLabel2 = Nothing
			.headerLeftLabel3 = Nothing
			.headerLeftString1 = Nothing
			.headerLeftString2 = Nothing
			.headerLeftString3 = Nothing
			.headerRightLabel1 = Nothing
			.headerRightLabel2 = Nothing
			.headerRightLabel3 = Nothing
			.headerRightString1 = Nothing
			.headerRightString2 = Nothing
			.headerRightString3 = Nothing
			.footerRightLabel1 = Nothing
			.footerRightLabel2 = Nothing
			.footerRightLabel3 = Nothing
			.footerRightString1 = Nothing
			.footerRightString2 = Nothing
			.footerRightString3 = Nothing
			.ShowDialog
		End With

		
	End Sub
	
	''' <summary>
	''' Sums the amount cell of every grid row as Double. For example, 150.00 and 275.50 give 425.5,
	''' which cfrmt formats into lbAmt.
	''' </summary>
	Sub calc()
		Dim sum As Double = 0
		For x As Integer = 0 To dg.Rows.Count - 1
			Dim amt As Double = CDbl(dg.Rows(x).Cells(amtCol).Value)
			sum += amt
		Next
		lbAmt.Text = cfrmt(sum)
		footer()
	End Sub
	
	Sub footer()
		' Nothing is sized until a report is bound and an amount column is set.
		If dg.DataSource Is Nothing Then
		Else
			If amtCol = Nothing Then
			Else
				Dim picW As Integer = 0
				' Adds the widths of the visible columns up to and including amtCol. For example,
				' visible widths 80, 200, 90 and 70 make lbAmt 440 wide.
				For x = 0 to amtCol
					If dg.Columns(x).Visible = True Then
						picW = picW + dg.Columns(x).Width
					End If
				Next
				lbAmt.Width = picW
			End If
			
		End If
	End Sub
	
	''' <summary>
	''' The Fill column changes width when the form resizes, so lbAmt is sized again.
	''' </summary>
	Sub FRMREPORTSResize(sender As Object, e As EventArgs)
		footer()
	End Sub
	
	''' <summary>
	''' F5 and F12 do the same as the generate and print buttons.
	''' </summary>
	Sub FRMREPORTSKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F5
				genData()
			Case Keys.F12
				toPrint()
		End Select
	End Sub
	
End Class
