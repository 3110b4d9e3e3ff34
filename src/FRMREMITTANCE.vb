' Lists taxi dispatches with any remittance recorded for each, filtered by dispatch or remittance
' date, driver, unit and open status, and runs the actions taken on a selected row. loadDispatch
' builds one parameterised query from the filter controls, adds computed Remarks and amount
' columns, and binds the result to dg. ArrangeCol then shapes the columns and calc totals the
' amounts. The row actions, calc and printing all address cells by fixed positions that follow the
' column order loadDispatch produces. Cancel and change driver write to the database and reload
' the grid, while new and edit open the entry form's default instance.
Public Partial Class FRMREMITTANCE
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	#Region "initial"
	Sub FRMREMITTANCELoad(sender As Object, e As EventArgs)
		' Filling and bringing the grid to the front gives it the last docking turn, so it takes
		' only the space the other docked controls leave.
		dg.Dock = DockStyle.fill
		dg.BringToFront()
		
		' Starts in dispatch mode; loadDispatch, ArrangeCol and printing branch on this index, 0
		' for dispatch and otherwise remittance.
		cmbType.SelectedIndex = 0
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		close
	End Sub
	#End Region
	
	#Region "load data"
	Sub BtnViewClick(sender As Object, e As EventArgs)
		loadDispatch()
	End Sub
	
	sub loadDispatch()
		dim s as new SQLControls
		dim q as string
		
		s.InitConnection
		
		' The LEFT JOIN keeps dispatches with no remittance, leaving REMITID and the other
		' remittance fields null for them. The vbTab characters are the only whitespace between
		' the joined fragments, so removing them would fuse keywords.
		q = "Select A.DPID, REMITID, DPDATE, DNAME, UNUM||' '||UPLATE TAXI, REMITAMT, REMITDATE, ISAR, ISCANCELLED, CANCELREASON, A.UID, RATEDESC " & _
			"FROM TBLTAXI_DISPATCHING A" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLDRIVERS B On B.DID = A.DID" & _
			vbTab & vbTab & vbTab & "INNER JOIN TBLTAXIUNITS C On C.UID = A.UID" & _
			vbTab & vbTab & vbTab & "LEFT JOIN (SELECT DPID, REMITID, RATEDESC,REMITAMT, REMITDATE, ISAR FROM TBLREMITTANCES X INNER JOIN TBLREMITTANCES_RATE Y ON Y.RATEID = X.RATEID) D On D.DPID = A.DPID "
		
		' filter date
		if cmbType.SelectedIndex = 0 then ' dispatch date
			' cb1 pairs with the 1970 date set by Cb1CheckedChanged, so >= returns everything from
			' then on; cb2 (today) and cb3 (chosen day) compare DPDATE to one date.
			if cb1.Checked then
				s.AddParam("@date", dt1.value, DbType.Date)
				q = q & "WHERE DPDATE >= @date "
				
			elseIf cb2.Checked then
				s.AddParam("@date", dt1.value, DbType.Date)
				q = q & "WHERE DPDATE = @date "
				
			elseIf cb3.Checked then
				s.AddParam("@date", dt1.value, DbType.Date)
				q = q & "WHERE DPDATE = @date "
				
			elseif cb4.Checked then
				s.AddParam("@date1", dt1.value, DbType.Date)
				s.AddParam("@date2", dt2.value, DbType.Date)
				' Both ends of BETWEEN are inclusive.
				q = q & "WHERE DPDATE BETWEEN @date1 and @date2 "
				
			end if
		else ' remittance
			if cb1.Checked then
				s.AddParam("@date", dt1.value, DbType.Date)
				q = q & "WHERE REMITDATE >= @date "
				
			elseIf cb2.Checked then
				s.AddParam("@date1", dt1.value.toshortdatestring(), DbType.Date)
				s.AddParam("@date2", dateAdd(DateInterval.Day, 1, dt1.value).toshortdatestring(), DbType.Date)
				' The upper bound is the next day and is excluded, so later times in the chosen day
				' still match and the next day's do not.
				q = q & "WHERE REMITDATE >= @date1 and REMITDATE < @date2 "
				
			elseIf cb3.Checked then
				s.AddParam("@date1", dt1.value.toshortdatestring(), DbType.Date)
				s.AddParam("@date2", dateAdd(DateInterval.Day, 1, dt1.value).toshortdatestring(), DbType.Date)
				q = q & "WHERE REMITDATE >= @date1 and REMITDATE < @date2 "
				
			elseif cb4.Checked then
				s.AddParam("@date1", dt1.value.toshortdatestring(), DbType.Date)
				' Adding a day to dt2 makes the end day inclusive: dt1 = 1 March and dt2 = 3 March
				' give REMITDATE >= 1 March and < 4 March, which includes late times on 3 March.
				s.AddParam("@date2", dateAdd(DateInterval.Day, 1, dt2.value).toshortdatestring(), DbType.Date)
				q = q & "WHERE REMITDATE >= @date1 and REMITDATE < @date2 "
				
			end if
		end if
		
		' filter driver
		if txtDriver.Tag IsNot Nothing then
			' These filters append AND, so they depend on one of cb1 to cb4 having added the WHERE
			' clause. Tag holds the id chosen in findDriver and is reset to Nothing by
			' BtnClearClick.
			s.AddParam("@DID", ctype(txtDriver.Tag, Integer), DbType.Int32)
			q = q & " AND A.DID = @DID"
		End If
		
		' filter unit
		if txtUnit.Tag IsNot Nothing then
			s.AddParam("@UID", ctype(txtUnit.Tag, Integer), DbType.Int32)
			q = q & " AND A.UID = @UID"
		End If
		
		' filter ISDISPATCH
		If cbDispatch.Checked Then
			' Keeps only open dispatches: no remittance joined and no cancellation flag.
			q = q & " AND REMITID IS NULL AND ISCANCELLED IS NULL "
		End If
		
		if not s.ReadQuery(q) Then
			msgbox(s.errexception)
		Else
			
			' Inserting note at 5 and AMT at 6 gives 0 DPID, 1 REMITID, 2 DPDATE, 3 DNAME, 4 TAXI,
			' 5 note, 6 AMT, 7 REMITAMT, 8 REMITDATE, 9 ISAR, 10 ISCANCELLED, 11 CANCELREASON, 12
			' UID, 13 RATEDESC.
			dim dt as DataTable = s.ds.Tables(0)
			
			
			' add remarks column (readonly)
			dt.Columns.Add("note").SetOrdinal(5)
			dim note as string
			
			' add amt column (readonly)
			dt.Columns.Add("AMT").SetOrdinal(6)
			
			For Each dr as DataRow in dt.rows
				' Reset for each row so a remark from the previous row cannot carry over.
				note = nothing
				' check if remitted
				If IsDbNull(dr("REMITID")) = false Then
					note = dr("RATEDESC").ToString
					' AMT stays null on unremitted rows, which calc skips; calc reads the filled
					' values back with CDbl.
					dr("AMT") = cfrmt(dr("REMITAMT"))
					' Keeps only the date part of the remittance time.
					dr("REMITDATE") = ctype(dr("REMITDATE"), date).ToShortDateString
				End If
				
				' if not remitted
				If note = nothing Then
					' remarks
					If IsDbNull(dr("ISCANCELLED")) = false Then
						' A remittance description wins; otherwise a non-null ISCANCELLED marks
						' the row cancelled with its reason, and any other row reads DISPATCHED.
						note = "CANCELLED (" & dr("CANCELREASON").ToString & ")"
					Else
						note = "DISPATCHED"
					End If
				End If
				
				' set remarks
				dr("note") = note

			Next
			
			' Binding comes before ArrangeCol and calc because both address grid columns by
			' position.
			dg.DataSource = s.ds.Tables(0)
			arrangeCol
			calc
		End If
		
	End sub
	
	private sub ArrangeCol()
		' Hides REMITID, REMITAMT, ISAR, ISCANCELLED, CANCELREASON, UID and RATEDESC; the hidden
		' cells stay readable by the row actions.
		dg.Columns(1).Visible = false
		dg.Columns(7).Visible = false
		dg.Columns(9).Visible = false
		dg.Columns(10).Visible = false
		dg.Columns(11).Visible = false
		dg.Columns(12).Visible = false
		dg.Columns(13).Visible = false

		With dg.Columns(0)
			.HeaderText = "ID"
			.AutoSizeMode = dataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns(2)
			.HeaderText = "Dispatched"
			.DefaultCellStyle.Format = "MM/dd/yyyy"
			.AutoSizeMode = dataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(3)
			.HeaderText = "Driver Name"
			' Driver Name is the only Fill column, so it absorbs spare width.
			.AutoSizeMode = dataGridViewAutoSizeColumnMode.Fill
			.DefaultCellStyle.Alignment = dataGridViewContentAlignment.MiddleLeft
		End With
		
		With dg.Columns(4)
			.HeaderText = "Taxi Unit"
			.AutoSizeMode = dataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(5)
			.HeaderText = "Remarks"
			.AutoSizeMode = dataGridViewAutoSizeColumnMode.AllCells
		End With

		With dg.Columns(6)
			.HeaderText = "Remit Amount"
			.AutoSizeMode = dataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		End With

		' Column 8 is REMITDATE, shown only in remittance mode.
		if cmbType.SelectedIndex = 0 then
			dg.Columns(8).Visible = false
		else
			With dg.Columns(8)
				.Visible = true
				.HeaderText = "Remitted"
				.DefaultCellStyle.Format = "MM/dd/yyyy"
				.AutoSizeMode = dataGridViewAutoSizeColumnMode.AllCells
			End With
		end if
	end sub
	
	#End Region
	
	#Region "new/edit remittance"
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		' Only unremitted, uncancelled dispatches can be cancelled; SelectedCells indices 1 and 10
		' are read as REMITID and ISCANCELLED, following the grid's column order.
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		
		' cancel only when not yet remitted
		If IsDbNull(dg.SelectedCells(1).Value) = False Then
			Exit Sub
		End If
		
		' check if already cancelled
		If IsDbNull(dg.SelectedCells(10).Value) = False Then
			' Only the value 1 counts as cancelled here, while the open filter in loadDispatch
			' treats any non-null ISCANCELLED as closed.
			If CInt(dg.SelectedCells(10).Value) = 1 Then
				MsgBox("Dispatched already cancelled.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
				Exit Sub
			End If
		End If
		
		' confirm cancellation
		If MsgBox("Cancelling dispatch. Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly) <> MsgBoxResult.Yes Then
			Exit Sub
		End If
		
		Dim s as New SQLControls
		s.InitConnection
		s.AddParam("@DPID", CInt(dg.SelectedCells(0).Value), DbType.Int32)
		s.ExecuteQuery("UPDATE TBLTAXI_DISPATCHING SET ISCANCELLED = 1 WHERE DPID = @DPID")
		' The reload shows the row as CANCELLED, or drops it when cbDispatch is checked.
		loadDispatch
	End Sub
	
	Sub BtnNewClick(sender As Object, e As EventArgs)
		newRemit
	End Sub
	
	sub newRemit
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		
		' check if already remitted
		If IsDbNull(dg.SelectedCells(1).Value) = False Then
			Exit Sub
		End If
		
		' check if already cancelled
		If IsDbNull(dg.SelectedCells(10).Value) = False Then
			If CInt(dg.SelectedCells(10).Value) = 1 Then
				MsgBox("Dispatched already cancelled.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
				Exit Sub
			End If
		End If
		
		' check if unit has been checked-in for repair
		checkIfRepairedToday
		
		' checkIfRepairedToday only shows a message and does not stop the entry form from opening.
		' FRMREMITTANCE_ENTRY is the form's default instance, so dpid and isEdit are set on that
		' shared object; setting frm to Nothing drops only the local reference.
		Dim frm As FRMREMITTANCE_ENTRY = FRMREMITTANCE_ENTRY
		
		frm.dpid = dg.SelectedCells(0).Value
		frm.isEdit = false
		frm.ShowDialog()
		frm = Nothing
	end sub
	
	sub BtnEditClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		
		' check if already remitted
		If IsDbNull(dg.SelectedCells(1).Value) Then
			Exit Sub
		End If
		
		' check if already cancelled
		If IsDbNull(dg.SelectedCells(10).Value) = False Then
			If CInt(dg.SelectedCells(10).Value) = 1 Then
				MsgBox("Dispatched already cancelled.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
				Exit Sub
			End If
		End If

		Dim frm As FRMREMITTANCE_ENTRY = FRMREMITTANCE_ENTRY
		
		frm.dpid = dg.SelectedCells(0).Value
		frm.remitid = dg.SelectedCells(1).Value
		frm.isEdit = true
		frm.ShowDialog()
		frm = Nothing
	End Sub
	
	Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' The 1970 date lets the >= filter in loadDispatch cover all records; printing also shows
		' it as the range start.
		dt1.Value = New Date(1970, 1, 1)
		dt1.Enabled = false
		dt2.Enabled = false
	End Sub
	
	Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
		' Today becomes the single day that cb2 filters on.
		dt1.Value = now()
		dt1.Enabled = false
		dt2.Enabled = false
	End Sub
	
	Sub Cb3CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = true
		dt2.Enabled = false
	End Sub
	
	Sub Cb4CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = true
		dt2.Enabled = true
	End Sub
	
	Sub BtnClearClick(sender As Object, e As EventArgs)
		txtDriver.Text = "Driver [F2]"
		' A Nothing Tag turns the driver filter off in loadDispatch.
		txtDriver.Tag = nothing
	End Sub
	
	Sub BtnFindClick(sender As Object, e As EventArgs)
		findDriver
	End Sub
	
	sub findDriver()
		Using frm as new FRMSEARCH
		frm.src = "driver"
		
		' Exit Sub inside Using still disposes the search form.
		If frm.ShowDialog <> DialogResult.OK then
			Exit Sub
		End If
		
		dim s as New SQLControls
		
		s.InitConnection
		
		s.AddParam("@DID", frm.id, DbType.Int32)
		
		S.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
		
		' Rows(0) assumes the chosen id exists in TBLDRIVERS; loadDispatch filters by the id in
		' Tag, not by the name.
		txtDriver.text = s.ds.tables(0).rows(0)("DNAME").tostring
		txtDriver.Tag = frm.id
		End Using
	end sub
	
	Sub CmbTypeSelectedIndexChanged(sender As Object, e As EventArgs)
		' Remittance mode filters on REMITDATE, which only rows with a joined remittance carry, so
		' the open-dispatch filter is cleared and locked; dispatch mode turns it back on.
		If cmbType.SelectedIndex = 1 Then
			' remittance
			cbDispatch.checked = false
			cbDispatch.enabled = false
		Else
			cbDispatch.checked = true
			cbDispatch.enabled = true
		End If
	End Sub
	#End Region
	
	#Region "total"
	sub calc()
		Dim t as double = 0
		for r as integer = 0 to dg.Rows.count - 1
			' Sums column 6 (AMT); null cells are unremitted rows. Example: rows holding 150, 200
			' and one null give 350.
			if isdbnull(dg.Rows(r).Cells(6).Value) = false then t += CDbl(dg.Rows(r).Cells(6).Value)
		next

		lbTotal.text = cfrmt(t)
		lbTotal.Dock = DockStyle.left
		' Docked left with the summed widths of the visible columns up to Remit Amount, the label
		' ends where that column ends, so the total sits beneath it.
		lbTotal.Width = dg.Columns(0).Width + dg.Columns(2).Width + dg.Columns(3).Width + dg.Columns(4).Width + dg.Columns(5).Width + dg.Columns(6).Width
	End sub
	
	#End Region
	
	#Region "check if unit has been checked-in for repair"
	sub checkIfRepairedToday()
		Dim s as New SQLControls
		s.InitConnection
		' Cell 12 is the dispatch's UID. Today is the half-open range from today's date to
		' tomorrow's, and only the first matching job order is reported.
		s.AddParam("@UID", ctype(dg.SelectedCells(12).Value, integer), DbType.Int32)
		s.AddParam("@DATE1", Now.ToShortDateString, DbType.Date)
		s.AddParam("@DATE2", DateAdd(DateInterval.Day, 1, Now).ToShortDateString, DbType.Date)
		s.ReadQuery("SELECT * FROM TBLTAXI_JOBORDER WHERE UID = @UID AND JOTIMEIN >= @DATE1 AND JOTIMEIN < @DATE2")
		
		If s.ds.Tables(0).Rows.Count > 0 Then
			dim dr as DataRow = s.ds.Tables(0).Rows(0)
			Dim repTime1 As Date = dr("JOTIMEIN")
			Dim repTime2 As Date
			Dim repTimeDiff as string = Nothing
			
			If IsDBNull(dr("JOTIMEOUT")) = False Then
				repTime2 = dr("JOTIMEOUT")
				' Example: check-in 08:00 and check-out 09:30 give 90. With no check-out, repTime2
				' stays at the Date default and the total is blank.
				repTimeDiff = DateDiff(DateInterval.Minute, repTime1, repTime2)
			End If
			
			MsgBox("Repair check-in: " & repTime1 & vbCrLf & _
				   "Repair check-out: " & repTime2 & vbCrLf & _
				   "Total time: " & repTimeDiff & " mins")
		End If
	end sub
	#End Region
	
	#Region "Rates"
	sub BtnRateClick(sender As Object, e As EventArgs)
		FRMRATE.showdialog
	End sub
	#End Region
	
	#Region "printing"
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		' Column 3 is Driver Name, and any orientation other than 1 selects landscape.
		printing(3, 2)
	End Sub
	
	sub printing(rubberCol as integer, orientation as integer)
		dim dateRange as string = nothing
		
		' date range
		If cb2.Checked Or cb3.Checked Then
			' cb2 and cb3 filter a single day; cb1 and cb4 print a range, which for cb1 starts at
			' the 1970 date.
			dateRange = dt1.Value.ToShortDateString
		Else
			dateRange = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
		End If
		
		' FRMPRINTING is the default instance and keeps field values between uses, which is why
		' each unused header and footer field is reset below.
		dim frm as FRMPRINTING  = FRMPRINTING
		
		frm.nuleft.Value = 0.3D
	    frm.nuright.Value = 0.3D
		frm.compName = compName
		
		If cmbType.SelectedIndex = 0 Then
			frm.headerText = "DISPATCHED"
		Else
			frm.headerText = "REMITTANCES"
		End If
		
		frm.dateRange = dateRange
		frm.dg = dg
		frm.rubberCol = rubberCol
		
		If orientation = 1 Then
			frm.rbPortrait.Checked = true
		Else
			frm.rbLandscape.Checked = true
		End If
		
		frm.foot1text = lbTotal.text
	    ' Column 6 is Remit Amount, matching where calc places the on-screen total.
	    frm.foot1col = 6
	    frm.foot2text = nothing
	    frm.foot3text = nothing
	    frm.foot4text = nothing
	    frm.foot5text = nothing
	    frm.foot6text = nothing
	    frm.foot2col = 0
	    frm.foot3col = 0
	    frm.foot4col = 0
	    frm.foot5col = 0
	    frm.foot6col = 0
		
		frm.headerLeftLabel1 = nothing
		frm.headerLeftLabel2 = nothing
		frm.headerLeftLabel3 = nothing
		frm.headerLeftString1 = nothing
		frm.headerLeftString2 = nothing
		frm.headerLeftString3 = nothing
		
		frm.headerRightLabel1 = nothing
		frm.headerRightLabel2 = nothing
		frm.headerRightLabel3 = nothing
		frm.headerRightString1 = nothing
		frm.headerRightString2 = nothing
		frm.headerRightString3 = nothing
		
		frm.footerRightLabel1 = nothing
		frm.footerRightLabel2 = nothing
		frm.footerRightLabel3 = nothing
		frm.footerRightString1 = nothing
		frm.footerRightString2 = nothing
		frm.footerRightString3 = nothing
		
		frm.ShowDialog()
		frm = nothing
	end sub
	#End Region
	
	#Region "keydown"
	Sub FRMREMITTANCEKeyDown(sender As Object, e As KeyEventArgs)
		' F2 and F3 match the hints in the placeholder texts that the clear buttons restore.
		Select Case e.KeyCode
			Case Keys.F1
				newRemit
			Case Keys.F2
				findDriver
			Case Keys.F3
				findUnit
			Case Keys.F5
				loadDispatch
			Case Keys.F12
				printing(3, 2)
		End Select
	End Sub
	#End Region
	
	#Region "find/clear unit"
	Sub BtnFindUnitClick(sender As Object, e As EventArgs)
		findUnit
	End Sub
	
	sub findUnit()
		Using frm As New FRMSEARCH
		frm.src = "unit"
		
		If frm.ShowDialog <> DialogResult.OK Then
			Exit Sub
		End If
		
		Dim s As New SQLControls
		s.InitConnection
		s.AddParam("@UID", frm.id, DbType.Int32)
		s.ReadQuery("SELECT UNUM||' '||UPLATE TAXI FROM TBLTAXIUNITS WHERE UID = @UID")
		' Rows(0) assumes the chosen unit exists; TAXI is built the same way as in loadDispatch.
		Me.txtUnit.Text = s.ds.Tables(0).Rows(0)("TAXI").ToString
		TxtUnit.Tag = frm.id
		End Using
	end sub
	
	Sub BtnClearUnitClick(sender As Object, e As EventArgs)
		Me.txtUnit.Text = "Unit [F3]"
		txtUnit.Tag = Nothing
	End Sub
	#End Region
	
	#Region "change driver"
	Sub BtnChangeClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		
		changeDriver
	End Sub
	
	sub changeDriver()
		Using frm As New FRMSEARCH
		frm.src = "driver"
		
		' driver search
		If frm.ShowDialog <> DialogResult.OK Then
			Exit Sub
		End If
		
		' confirm
		If MsgBox("Change the unit driver. Continue?", MsgBoxStyle.OkOnly + MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes then
			Exit Sub
		End If
		
		dim s as New SQLControls
		s.InitConnection
		s.AddParam("@DID", frm.id, DbType.Int32)
		s.AddParam("@DPID", CInt(dg.SelectedCells(0).Value), DbType.Int32)
		' Only the selected dispatch changes; the reload then shows the new driver's name.
		s.ExecuteQuery("UPDATE TBLTAXI_DISPATCHING SET DID = @DID WHERE DPID = @DPID")
		loadDispatch
		End Using
	End sub
	#End Region
	
End Class
