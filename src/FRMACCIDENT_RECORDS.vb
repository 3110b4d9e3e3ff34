' Lists accident records in a grid, filtered by a date mode, an optional taxi unit and an optional
' driver, and opens other forms to add, edit or print records. loadingData builds the SQL text by
' appending a WHERE clause and then AND clauses, binding each value as a parameter. It then adds a
' formatted time column, and ArrangeCol labels the grid columns by position. The unit and driver
' filters live in the text boxes' Tag properties: findUnit and findDriver set them from FRMSEARCH,
' and the clear buttons reset them. Function keys call the same routines as the buttons.
Public Partial Class FRMACCIDENT_RECORDS
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMACCIDENT_RECORDSLoad(sender As Object, e As EventArgs)
		dg.Dock = DockStyle.Fill
		
		' With Dock set to Fill, bringing the grid to the front of the z-order makes it dock last,
		' so it takes only the space the other docked controls leave.
		dg.BringToFront()
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	Sub BtnNewClick(sender As Object, e As EventArgs)
		newEntry()
	End Sub
	Sub newEntry()
		With FRMACCIDENT_REPORT
			' Zero is the id given for a new entry, in contrast to details, which passes the
			' selected row's id.
			.accid = 0
			.ShowDialog
		End With
	End Sub
	Sub BtnEditClick(sender As Object, e As EventArgs)
		details()
	End Sub
	Sub details()
		' With no row selected, nothing opens and no message is shown.
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		With FRMACCIDENT_REPORT
			.accid = dg.SelectedCells(0).Value
			.ShowDialog
		End With
	End Sub
	Sub BtnViewClick(sender As Object, e As EventArgs)
		loadingData()
		
	End Sub
	
	
	Sub loadingData()
		
		Dim sql As SQLControls = new SQLControls
		sql.InitConnection()
		' The || operator joins unit number and plate into one PLATE column. The LEFT JOIN keeps
		' accidents that have no matching approver, leaving APPNAME empty. The vbTab pieces keep
		' keywords apart across the joined strings.
		Dim qry As String = "Select ACCID, UNUM||' '||UPLATE PLATE, DNAME, ACCDATE, ACCTIME, ACCLOC, " & vbTab & vbTab & vbTab & _
			"ACCDESC, ACCNOTE, APPNAME " & vbTab & vbTab & vbTab & _
			"FROM TBLACCIDENT A" & vbTab & vbTab & vbTab & _
			"INNER JOIN TBLTAXIUNITS B On B.UID = A.UID" & vbTab & vbTab & vbTab & _
			"INNER JOIN TBLDRIVERS C On C.DID = A.DID" & vbTab & vbTab & vbTab & _
			"LEFT JOIN TBLAPPROVER D ON D.APPID = A.APPBY "
		

		'date
		If cb1.Checked Then
			' Cb1CheckedChanged sets dt1 to 1/1/1970, so this branch returns every accident dated
			' on or after that day.
			sql.AddParam("@date",dt1.Value,DbType.Date)
			qry &= "WHERE ACCDATE >= @date "
		Else If cb2.Checked Then
			sql.AddParam("@date",dt1.Value,DbType.Date)
			' Cb2CheckedChanged sets dt1 to Now, and DbType.Date compares only the date, so this
			' branch gives today's accidents.
			qry &= "WHERE ACCDATE = @date "
		Else If cb3.Checked Then
			sql.AddParam("@date",dt1.Value,DbType.Date)
			qry &= "WHERE ACCDATE = @date "
		Else If cb4.Checked Then
			sql.AddParam("@date1",dt1.Value,DbType.Date)
			sql.AddParam("@date2",dt2.Value,DbType.Date)
			' BETWEEN includes both ends, so 3/1 to 3/31 includes accidents on the 31st.
			qry &= "WHERE ACCDATE BETWEEN @date1 and @date2 "
		End If
		
		'unit
		If Not txtUnit.Tag Is Nothing Then
			sql.AddParam("@UID",CInt(txtUnit.tag),DbType.Int32)
			qry &= "AND A.UID = @UID "
		End If
		
		'driver
		If Not txtDriver.Tag Is Nothing Then
			sql.AddParam("@DID",CInt(txtDriver.tag),DbType.Int32)
			qry &= "AND A.DID = @DID "
		End If
		
		
		sql.ReadQuery(qry)
			
		Dim tbl As DataTable = sql.ds.tables(0)
		' The text column goes in at ordinal 4, which shifts ACCTIME to ordinal 5, the column that
		' ArrangeCol hides.
		tbl.Columns.Add("time").SetOrdinal(4)
		For Each row As DataRow In tbl.Rows
			' A TimeSpan of 14:30 added to today's midnight formats as "02:30 PM". The cast
			' expects every ACCTIME value to be a TimeSpan.
			Dim temp As DateTime = DateTime.Today + CType(row("ACCTIME"), TimeSpan)
			row("time") = temp.ToString("hh:mm tt")
		Next
		dg.DataSource = tbl
		ArrangeCol()
		
	End Sub
	
	''' <summary>
	''' Indexes follow the query order after the time column is inserted: 0 ACCID, 1 PLATE, 2 DNAME,
	''' 3 ACCDATE, 4 time, 5 ACCTIME, 6 ACCLOC, 7 ACCDESC, 8 ACCNOTE, 9 APPNAME. Reordering the
	''' SELECT changes which header lands on which column.
	''' </summary>
	Private Sub ArrangeCol()
		dg.Columns(5).Visible = False
		
		With dg.Columns(0)
			.HeaderText = "ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(1)
			.HeaderText = "Unit"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(2)
			.HeaderText = "Driver"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(3)
			.HeaderText = "Date"
			.DefaultCellStyle.Format = "MM/dd/yyyy"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(4)
			.HeaderText = "Time"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(6)
			.HeaderText = "Location"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(7)
			.HeaderText = "Description"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.fill
		End With
		
		With dg.Columns(8)
			.HeaderText = "Note"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(9)
			.HeaderText = "Approved by"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		dg.ClearSelection
	End Sub
	
	Sub BtnFindClick(sender As Object, e As EventArgs)
		findDriver()
	End Sub
	Sub findDriver()
		
		Using frm as New FRMSEARCH()
		
		frm.src = "driver" 
		' Cancelling leaves the current driver filter untouched. The Using block still disposes
		' the search form.
		if frm.showDialog() <> DialogResult.OK then
			Exit Sub
		end if
		
		
		Dim sql AS SQLControls = New SQLControls
		sql.InitConnection
		
		sql.AddParam("@DID",frm.id,DbType.Int32)
		sql.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID " )
		
		' The name is looked up again by the chosen id, and the id goes into Tag, where
		' loadingData reads it as the filter.
		txtDriver.Text = sql.ds.tables(0).Rows(0)("DNAME")
		txtDriver.Tag = frm.id
		
		End Using
	End Sub	
	Sub BtnClearClick(sender As Object, e As EventArgs)
		' Clearing Tag drops the driver filter. The placeholder text shows the F2 shortcut.
		txtDriver.Text = "Driver [F2]"
		txtDriver.Tag = Nothing
	End Sub
	
	Sub BtnClearUnitClick(sender As Object, e As EventArgs)
		txtUnit.Text = "Unit [F3]"
		txtUnit.Tag = Nothing
	End Sub
	Sub BtnFindUnitClick(sender As Object, e As EventArgs)
		findUnit()
	End Sub
	Sub findUnit()
		
		Using frm as New FRMSEARCH()
		
		frm.src = "unit" 
		if frm.showDialog() <> DialogResult.OK then
			Exit Sub
		end if
		
		
		Dim sql AS SQLControls = New SQLControls
		sql.InitConnection
		
		sql.AddParam("@UID",frm.id,DbType.Int32)
		sql.ReadQuery("SELECT UNUM||' '||UPLATE PLATE FROM TBLTAXIUNITS WHERE UID = @UID " )
		
		txtUnit.Text = sql.ds.tables(0).Rows(0)("PLATE")
		txtUnit.Tag = frm.id
		End Using
	End Sub	
	

	Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' The 1970 date paired with the >= query in cb1's branch acts as "all dates". The pickers
		' are disabled because the value is fixed.
		dt1.Value = #1/1/1970#
		dt1.Enabled = false
		dt2.Enabled = false
	End Sub
	Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
		dt1.Value = Now
		dt1.Enabled = false
		dt2.Enabled = false
	End Sub
	''' <summary>
	''' Only one picker is needed for a single chosen date. The second stays disabled until cb4 asks
	''' for a range.
	''' </summary>
	Sub Cb3CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = True
		dt2.Enabled = false
	End Sub
	Sub Cb4CheckedChanged(sender As Object, e As EventArgs)
		dt1.Enabled = true
		dt2.Enabled = true
	End Sub
	
	
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		printing(7, 2)
	End Sub
	
	''' <summary>
	''' orientation 1 selects portrait and any other value selects landscape. The value of rubberCol
	''' is passed to the printing form as is.
	''' </summary>
	Sub printing(rubberCol As Integer, orientation As Integer)
		Dim dt As String = Nothing
		' Single-date modes print one date. Every other mode, including cb1, prints dt1 to dt2 as
		' a range.
		If cb2.Checked Or cb3.Checked Then
			dt = dt1.Value.ToShortDateString
		Else
			dt = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
		End If
		
		With FRMPRINTING
			
			.nuleft.Value = .3D
			.nuright.Value = .3D
			.compName = compName
			.headerText = "ACCIDENT REPORT"
			.dateRange = dt 
			.dg = dg
			.rubberCol = rubberCol
			
			If orientation = 1 Then
				.rbPortrait.Checked = true
			Else
				.rbLandscape.Checked = true
			End If
			
			' Every footer and side header slot is set to Nothing or 0, so the report carries only
			' the title, the date range and the grid.
			.foot1text = Nothing
			.foot1col = 0
			
			'footer
			.foot2text = Nothing
			.foot3text = Nothing
			.foot4text = Nothing
			.foot5text = Nothing
			.foot6text = Nothing
			
			.foot2col = 0
			.foot3col = 0
			.foot4col = 0
			.foot5col = 0
			.foot6col = 0
			
			'upper left header labels
			.headerLeftLabel1 = Nothing
			.headerLeftLabel2 = Nothing
			.headerLeftLabel3 = Nothing

			'upper left header values
			.headerLeftString1 = Nothing
			.headerLeftString2 = Nothing
			.headerLeftString3 = Nothing
			
			
			'upper right header labels
			.headerRightLabel1 = Nothing
			.headerRightLabel2 = Nothing
			.headerRightLabel3 = Nothing

			'upper right header values
			.headerRightString1 = Nothing
			.headerRightString2 = Nothing
			.headerRightString3 = Nothing
			
			
			'lower right footer labels
			.footerRightLabel1 = Nothing
			.footerRightLabel2 = Nothing
			.footerRightLabel3 = Nothing

			'lower right footer values
			.footerRightString1 = Nothing
			.footerRightString2 = Nothing
			.footerRightString3 = Nothing
			
			
			.showdialog
		End With
		
	End Sub
	
	Sub FRMACCIDENT_RECORDSKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			' These keys match the buttons. F5 reloads with the current filters, and F12 prints
			' with the same arguments as the print button.
			Case Keys.F1 : newEntry()
			Case Keys.F2 : findDriver()
			Case Keys.F3 : findUnit()
			Case Keys.F5 : loadingData()
			Case Keys.F6 : details()
			Case Keys.F12 : printing(7, 2)
		End Select
	End Sub
	
End Class
