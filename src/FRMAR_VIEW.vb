' Shows either receivables with their payment totals and balances, or individual payments, in the
' grid dg, chosen by cmbType. The date mode comes from cb1–cb4 and the pickers dt1/dt2, and
' txtDriver.Tag optionally holds a driver id that narrows the rows. loadData picks a loader, which
' builds the SQL, adds formatted text columns and lays out the grid; calc then totals the grid
' into the footer labels. newEntry, calc and printing all read grid cells by fixed column index,
' so the column order produced by the loaders must stay in step with them.
Imports System.Data
Imports System.Windows.Forms

Public Partial Class FRMAR_VIEW
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Close()		
	End Sub
	
	''' <summary>
	''' Setting SelectedIndex to 0 raises CmbTypeSelectedIndexChanged, so the form opens in the
	''' receivable view with New enabled and Edit disabled.
	''' </summary>
	Sub FRMAR_VIEWLoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		dg.BringToFront()
		cmbType.SelectedIndex = 0
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		newEntry()		
	End Sub
	
	''' <summary>
	''' Opens the payment entry dialog for the selected receivable, then reloads the receivable grid
	''' so its paid and balance figures are reread from the database.
	''' </summary>
	Sub newEntry()
		If dg.SelectedRows.Count < 1 Then Exit Sub
		
		' Index 11 is the formatted balance column in the receivable layout; a balance of zero or
		' less means nothing is left to pay.
		If CDbl(dg.SelectedCells(11).Value) <= 0 Then
			MsgBox("This AR has no balance.", MsgBoxStyle.Information)
			Exit Sub
		End If
		
		With FRMAR_PAYMENT_ENTRY
			.arid = CInt(dg.SelectedCells(0).Value)
			.isEdit = False
			.ShowDialog
		End With
		
		loadDataAR()
	End Sub
	
	Sub BtnViewClick(sender As Object, e As EventArgs)
		loadData()
	End Sub
	
	Sub loadData()
		If cmbType.SelectedIndex = 0 Then
			loadDataAR()
		Else
			loadDataPayments()
		End If
		
		calc()
	End Sub
	
	Sub BtnDetailsClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then Exit Sub
		
		With FRMAR_DETAILS
			' The payments view has the payment id first and the receivable's id second.
			.arid = CInt(dg.SelectedCells(If(cmbType.SelectedIndex = 0, 0, 1)).Value)
			.ShowDialog()
		End With
	End Sub
	''' <summary>
	''' The two views have different column layouts, so the grid is emptied here rather than left
	''' showing rows that no longer match the selected type.
	''' </summary>
	Sub CmbTypeSelectedIndexChanged(sender As Object, e As EventArgs)
		If cmbType.SelectedIndex = 0 Then
			btnEdit.Enabled = False
			btnNew.Enabled = True
		Else
			btnEdit.Enabled = True
			btnNew.Enabled = False
		End If
		dg.DataSource = Nothing
	End Sub
	
	Sub loadDataAR()
		Dim sql As String
		Dim s As New SQLControls
		s.InitConnection()
		Dim dt As DataTable
		Dim dr As DataRow
		
		' PAMT is the sum of all payments per receivable, and 0 when none exist. DNAME comes from
		' the drivers table and ADNAME from the accident table, and the loop below picks one of
		' them as the display name.
		sql = "Select A.ARID, ARDATE, A.DID, DNAME, ADNAME, ARDESC, ARAMT, " _
			& "IIF(PAYMENT IS NULL, 0, PAYMENT) PAMT FROM TBLAR A" _
			& "			LEFT JOIN (SELECT ARID, SUM(PAMT) PAYMENT FROM TBLAR_PAYMENTS GROUP BY ARID) B ON B.ARID = A.ARID" _
			& "			LEFT JOIN TBLDRIVERS C On C.DID = A.DID " _
			& "			LEFT JOIN TBLACCIDENT D ON D.ACCID = A.ACCID "
		
		' Only one date mode applies, checked in the order cb1 to cb4; cb1 relies on dt1 having
		' been set to 1970-01-01 by Cb1CheckedChanged.
		If cb1.Checked Then
			' ALL
			s.AddParam("@date", dt1.Value, DbType.Date)
			sql = sql & "WHERE ARDATE >= @date "
		ElseIf cb2.Checked Then
			' today
			s.AddParam("@date", dt1.Value, DbType.Date)
			sql = sql & "WHERE ARDATE = @date "
		ElseIf cb3.Checked Then
			' specific
			s.AddParam("@date", dt1.Value, DbType.Date)
			sql = sql & "WHERE ARDATE = @date "
		ElseIf cb4.Checked Then
			' between
			s.AddParam("@date1", dt1.Value, DbType.Date)
			s.AddParam("@date2", dt2.Value, DbType.Date)
			sql = sql & "WHERE ARDATE BETWEEN @date1 and @date2 "
		End If
		
		' The driver condition is appended with AND, so it joins the date condition written just
		' above it.
		If txtDriver.Tag Is Nothing = False Then
			'driver selected
			s.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
			sql = sql & "AND A.DID = @DID"
		End If
		
		If s.ReadQuery(sql) = False Then
			MsgBox(s.errexception)
			Exit Sub
		End If
		
		dt = s.ds.Tables(0)
		
		' Inserting "name" at ordinal 2 shifts the query columns right, giving 0 ARID, 1 ARDATE, 2
		' name, 3 DID, 4 DNAME, 5 ADNAME, 6 ARDESC, 7 ARAMT, 8 PAMT, 9 ar, 10 paid, 11 bal.
		dt.Columns.Add("name").SetOrdinal(2)
		dt.Columns.Add("ar")
		dt.Columns.Add("paid")
		dt.Columns.Add("bal")
		
		For Each dr In dt.Rows
			' A DID of 0 marks a receivable with no driver row, so the accident's name is shown
			' instead.
			If CInt(dr("did")) = 0 Then
				dr("name") = dr("adname")
			Else
				dr("name") = dr("dname")
			End If
			dr("ar") = cfrmt(CDbl(dr("ARAMT")))
			dr("paid") = cfrmt(CDbl(dr("PAMT")))
			' Example: ARAMT 1500 and PAMT 400 give a balance of 1100; a receivable with no
			' payments shows paid 0 and its full amount as the balance.
			dr("bal") = cfrmt(CDbl(dr("ARAMT")) - CDbl(dr("PAMT")))
		Next

		dg.DataSource = dt
		ArrangeColAR()
	End Sub
	
	Private Sub ArrangeColAR()
		' These hide the raw DID, DNAME, ADNAME, ARAMT and PAMT columns; the grid shows the name,
		' ar, paid and bal columns in their place.
		dg.Columns(3).Visible = False
		dg.Columns(4).Visible = False
		dg.Columns(5).Visible = False
		dg.Columns(7).Visible = False	
        dg.Columns(8).Visible = False

		With dg.Columns(0)
			.HeaderText = "AR ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns(1)
			.HeaderText = "AR Date"
			.DefaultCellStyle.Format = "MM/dd/yyyy"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns(2)
			.HeaderText = "Driver Name"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
		End With

		With dg.Columns(6)
			.HeaderText = "Description"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		
		With dg.Columns(9)
			.HeaderText = "AR Amount"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With

        With dg.Columns(10)
            .HeaderText = "Amount Paid"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With

        With dg.Columns(11)
            .HeaderText = "Balance"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With

		dg.ClearSelection()
	End Sub
	
	Sub loadDataPayments()
		Dim sql As String
		Dim s As New SQLControls
		s.InitConnection()
		Dim dt As DataTable
		Dim dr As DataRow

		' The inner subquery works out a display name per receivable, using the accident name when
		' DID is 0, and exposes DID so the driver filter can match it. Resulting columns: 0 PID, 1
		' ARID, 2 PDATE, 3 DNAME, 4 PAMT, and 5 amt, which is added below.
		sql = "Select PID, A.ARID, PDATE, DNAME, PAMT FROM TBLAR_PAYMENTS A" _
			& "			INNER JOIN (Select ARID, B.DID, IIF(B.DID = 0, ADNAME, DNAME) DNAME FROM TBLAR B LEFT JOIN TBLDRIVERS C On C.DID = B.DID LEFT JOIN TBLACCIDENT E On E.ACCID = B.ACCID) D " _
			& "			ON D.ARID = A.ARID "
		
		If cb1.Checked Then
			' ALL
			s.AddParam("@date", dt1.Value, DbType.Date)
			sql = sql & "WHERE PDATE >= @date "
		ElseIf cb2.Checked Then
			' today
			s.AddParam("@date", dt1.Value, DbType.Date)
			sql = sql & "WHERE PDATE = @date "
		ElseIf cb3.Checked Then
			' specific
			s.AddParam("@date", dt1.Value, DbType.Date)
			sql = sql & "WHERE PDATE = @date "
		ElseIf cb4.Checked Then
			' between
			s.AddParam("@date1", dt1.Value, DbType.Date)
			s.AddParam("@date2", dt2.Value, DbType.Date)
			sql = sql & "WHERE PDATE BETWEEN @date1 and @date2 "
		End If
		
		If txtDriver.Tag Is Nothing = False Then
			'driver selected
			s.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
			sql = sql & "AND DID = @DID"
		End If
		
		s.ReadQuery(sql)
		dt = s.ds.Tables(0)
		dt.Columns.Add("amt")
		For Each dr In dt.Rows
			dr("amt") = cfrmt(CDbl(dr("pamt")))
		Next
		dg.DataSource = dt
		ArrangeColPayments()

	End Sub
	
	Private Sub ArrangeColPayments()
		' Column 0 (PID) is hidden but still read by BtnEditClick; column 4 is the raw amount,
		' replaced by the formatted column 5.
		dg.Columns(0).Visible = False
		dg.Columns(4).Visible = False

		With dg.Columns(1)
			.HeaderText = "AR ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns(2)
			.HeaderText = "Date"
			.DefaultCellStyle.Format = "MM/dd/yyyy"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns(3)
			.HeaderText = "Driver"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With

		With dg.Columns(5)
			.HeaderText = "Payment Amount"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With
		
		dg.ClearSelection()
	End Sub
	
	Sub BtnClearClick(sender As Object, e As EventArgs)
		txtDriver.Text = "Driver [F2]"
		' A Tag of Nothing is what tells both loaders to leave out the driver filter.
		txtDriver.Tag = Nothing		
	End Sub
	
	Sub BtnFindClick(sender As Object, e As EventArgs)
		findDriver()		
	End Sub
	
	Sub findDriver()
		Using f As New FRMSEARCH
				
		f.src = "driver"
		' Only an OK result changes the driver; the chosen id is then looked up so the box shows
		' the driver's name while Tag keeps the id.
		If f.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

		Dim s As New SQLControls
		s.InitConnection()
		s.AddParam("@DID", f.id, DbType.Int32)
		s.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
		txtDriver.Text = s.ds.Tables(0).Rows(0).Item("DNAME").ToString
		txtDriver.Tag = f.id
		End Using
	End Sub
	
	Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' Setting dt1 to 1970-01-01 makes the ">= @date" condition take in every dated entry from
		' that day on.
		dt1.Value = New DateTime(1970, 1, 1)
		dt1.Enabled = False
		dt2.Enabled = False
	End Sub
	
	Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
        ' Now includes the time of day, but the loaders pass dt1 as DbType.Date, so the comparison
        ' is on the date only.
        dt1.Value = Now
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
	
	Sub BtnEditClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then Exit Sub
		
		With FRMAR_PAYMENT_ENTRY
			.pid = CInt(dg.SelectedCells(0).Value)
			.isEdit = True
			.ShowDialog()
		End With

	End Sub
	
	''' <summary>
	''' Totals are summed from the grid's formatted text columns, converted back with CDbl, so they
	''' cover only the rows currently loaded.
	''' </summary>
	Sub calc()
		Dim tamt As Double = 0
		Dim tpay As Double = 0
		Dim tbal As Double = 0
		Dim x As Integer
		
		If cmbType.SelectedIndex = 0 Then
			For x = 0 To dg.Rows.Count - 1
				tamt = tamt + CDbl(dg.Rows(x).Cells(9).Value)
				tpay = tpay + CDbl(dg.Rows(x).Cells(10).Value)
				tbal = tbal + CDbl(dg.Rows(x).Cells(11).Value)
			Next
			
			lbAR.Visible = True
			lbPayment.Visible = True
			lbTotal.Visible = True
			' The AR label spans the visible columns up to and including AR Amount, so its right
			' edge meets the start of the Amount Paid column; the other two labels match single
			' column widths.
			lbAR.Width = dg.Columns(0).Width + dg.Columns(1).Width + dg.Columns(2).Width + dg.Columns(6).Width + dg.Columns(9).Width
			lbPayment.Width = dg.Columns(10).Width
			lbTotal.Width = dg.Columns(11).Width
			lbAR.Text = cfrmt(tamt)
			lbPayment.Text = cfrmt(tpay)
			lbTotal.Text = cfrmt(tbal)
			lbTotal.Dock = DockStyle.Left
		Else
			' In the payment view only the formatted amount column 5 is summed, and one label
			' filling the footer shows it.
			For x = 0 To dg.Rows.Count - 1
				tbal = tbal + CDbl(dg.Rows(x).Cells(5).Value)
			Next

			lbAR.Visible = False
			lbPayment.Visible = False
			lbTotal.Visible = True
			lbTotal.Dock = DockStyle.Fill
			lbTotal.Text = cfrmt(tbal)
		End If
		
	End Sub
	
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		If cmbType.SelectedIndex = 0 Then
			printing(6, 2)
		Else
			printing(3, 1)
		End If
	End Sub
	
	''' <summary>
	''' rubberCol is the grid column that stretches on the page (6 Description or 3 Driver, the Fill
	''' columns); orientation 1 means portrait and anything else landscape.
	''' </summary>
	Sub printing(rubberCol As Integer, orientation As Integer)
		Dim drange As String = Nothing

		If cb2.Checked Or cb3.Checked Then
			drange = dt1.Value.ToShortDateString
		Else
			' For the "all" mode this range starts at 1970-01-01, the value Cb1CheckedChanged put
			' into dt1.
			drange = dt1.Value.ToShortDateString() & " - " & dt2.Value.ToShortDateString()
		End If

		With FRMPRINTING
			.nuleft.Value = 0.3D
			.nuright.Value = 0.3D
			.compName = compName
			.headerText = "ACCOUNT RECEIVABLE"
			.dateRange = drange
			.dg = dg
			.rubberCol = rubberCol

			If orientation = 1 Then
				.rbPortrait.Checked = True
			Else
				.rbLandscape.Checked = True
			End If
			
			' The foot column indexes name the grid columns each total is printed under, matching
			' the totals that calc computed.
			If cmbType.SelectedIndex = 0 Then
				.foot1text = lbAR.Text
				.foot2text = lbPayment.Text
				.foot3text = lbTotal.Text
				.foot1col  = 9
				.foot2col  = 10
				.foot3col  = 11
			Else
				.foot1text = lbTotal.Text
				.foot1col  = 5
			End If
			
			' The remaining footer and header slots are cleared, so text and columns set by an
			' earlier use of the same form do not carry into this printout.
			.foot4text = Nothing
			.foot5text = Nothing
			.foot6text = Nothing
			.foot4col  = 0
			.foot5col  = 0
			.foot6col  = 0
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
	
	Sub FRMAR_VIEWKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F1
				' F1 follows the New button's enabled state, so it does nothing in the payment
				' view.
				If btnNew.Enabled Then newEntry()
			Case Keys.F2 : findDriver()
			Case Keys.F5 : loadData()
			' F12 uses the same arguments as BtnPrintClick.
			Case Keys.F12
				If cmbType.SelectedIndex = 0 Then
					printing(6, 2)
				Else
					printing(3, 1)
				End If
		End Select
	End Sub
	
	Sub New()
		InitializeComponent()
	End Sub
	
End Class
