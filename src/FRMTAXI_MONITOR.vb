' Shows a grid of taxi units, each with a status worked out in memory from leave records, open job
' orders and today's dispatch records, and lets the user filter, dispatch, edit, add and print
' those units. LoadData is the hub: it runs four queries, tags each unit row, trims rows by the
' combo choice, binds the grid, and then ArrangeCol labels the columns by position. The details,
' new-unit and mass-dispatch actions call LoadData again so the grid shows their writes. findUnit
' and the Clear button only set txtUnit.Tag, which LoadData reads as an optional single-unit
' filter. The query's column order fixes the cell indexes read by ArrangeCol, dispatch and
' massDispatch.
Public Partial Class FRMTAXI_MONITOR
	Public Sub New()
		InitializeComponent()
	End Sub
	
	Sub FRMTAXI_MONITORLoad(sender As Object, e As EventArgs)
		dg.Dock=DockStyle.Fill
		dg.BringToFront
		' Index 0 applies no status filter in LoadData; the grid stays empty until View, F5 or
		' another action loads it.
		cmbTaxi.SelectedIndex = 0
	End Sub
	Sub BtnViewClick(sender As Object, e As EventArgs)
		LoadData()
	End Sub
	Sub LoadData()
		
		Dim sqlTaxiCon As New SQLControls
		sqlTaxiCon.InitConnection()
		Dim sql1 As String
		
		' The column order here fixes the grid indexes used elsewhere: 0 UID, 1 DID, 2 unit, up to
		' 8 DNAME. The LEFT JOIN keeps units with no driver, leaving DID and DNAME null.
		sql1 = "Select UID, A.DID, UNUM||' '||UPLATE||' '||UBODYNUM unit, UYEARMODEL, UMVFILE, " & _
			"			UENGINE, UCHASSIS, IIF(RATEID = 1, 'SUPERMAN', IIF(RATEID = 2, 'BATMAN', IIF(RATEID = 3, 'IRONMAN', NULL))) RATE, DNAME " & _
			"			FROM TBLTAXIUNITS A " & _
			"			LEFT JOIN TBLDRIVERS B ON B.DID = A.DID "
		
		' Tag is set only by findUnit and cleared by the Clear button, so with no unit chosen
		' every unit is listed.
		If txtUnit.Tag IsNot Nothing Then
			sqlTaxiCon.AddParam("@UID", CInt(txtUnit.Tag), DbType.Int32)
			sql1 = sql1 & "WHERE UID = @UID"
		End If
		
		sqlTaxiCon.ReadQuery(sql1)
		Dim dt1 As DataTable = sqlTaxiCon.ds.Tables(0)
		
		Dim sql2 As String
		' Leave records whose date range includes today.
		sql2 = "Select * FROM TBLDRIVER_LOA A" & _
			"			INNER JOIN TBLDRIVERS B On B.DID = A.DID" & _
			"			WHERE STARTDATE <= @DATE1 AND ENDDATE >= @DATE2"
		
		sqlTaxiCon.AddParam("@DATE1", Now, DbType.Date)
		sqlTaxiCon.AddParam("@DATE2", Now, DbType.Date)
		sqlTaxiCon.ReadQuery(sql2)
		Dim dt2 As DataTable = sqlTaxiCon.ds.Tables(0)
		
		
		Dim sql4 As String
		' Job orders that have started and have no time out count as repairs.
		sql4 = "Select * FROM TBLTAXI_JOBORDER" & _
			"			WHERE JOTIMEIN <= @DATE1 AND JOTIMEOUT IS NULL"
		
		sqlTaxiCon.AddParam("@DATE1", Now, DbType.DateTime)
		
		sqlTaxiCon.ReadQuery(sql4)
		Dim dt4 As DataTable = sqlTaxiCon.ds.Tables(0)
		
		
		Dim sql3 As String
		' Today's dispatches that are not cancelled; the dispatched driver's name is taken from
		' here.
		sql3 = "Select * FROM TBLTAXI_DISPATCHING A" & _
			"			INNER JOIN TBLDRIVERS B On B.DID = A.DID" & _
			"			WHERE DPDATE = @DPDATE AND ISCANCELLED IS NULL"
		
		sqlTaxiCon.AddParam("@DPDATE", Now, DbType.Date)
		sqlTaxiCon.ReadQuery(sql3)
		Dim dt3 As DataTable = sqlTaxiCon.ds.Tables(0)
		
		
		Dim uid As Integer
		Dim drv As DataRow()
		Dim drv2 As DataRow()
		Dim dt4Rows As DataRow()
		
		' Added after the query columns, these become grid columns 9 and 10, and both start null
		' for every unit.
		dt1.Columns.Add("status")
		dt1.Columns.Add("driver")
		
		For Each dr As DataRow In dt1.Rows
			uid = CInt(dr("uid"))
			
			drv = dt2.Select("UID = " & uid)
			drv2 = dt3.Select("UID = " & uid)
			dt4Rows = dt4.Select("UID = " & uid)
			
			' Later checks overwrite earlier ones, so DISPATCHED beats REPAIR and REPAIR beats
			' LOA. For example, a unit with a leave record and an open job order ends as REPAIR,
			' and if it was also dispatched today, as DISPATCHED. Only the first matching dispatch
			' supplies the driver name.
			If drv.Count > 0 Then
				dr("status") = "LOA"
			End If
			
			If dt4Rows.Count > 0 Then
				dr("status") = "REPAIR"
			End If
			
			If drv2.Count > 0 Then
				dr("status") = "DISPATCHED"
				dr("driver") = drv2(0)("dname").ToString
			End If

		Next
		
		
		' Standby keeps rows with no status: the inequality filter does not match null values, so
		' only tagged rows are removed.
		If cmbTaxi.SelectedIndex = 1 Then
			'Standby
			Dim dtRows As DataRow() = dt1.Select("status <> ''")
			
			For Each dtr As DataRow In dtRows
				' Rows are gathered by Select first, so the table is not changed while it is being
				' searched.
				dt1.Rows.Remove(dtr)
			Next
			
		ElseIf cmbTaxi.SelectedIndex = 2 Then
			'dispatched
			Dim dtRows As DataRow() = dt1.Select("status is null")
			
			For Each dtr As DataRow In dtRows
				dt1.Rows.Remove(dtr)
			Next
			
			' The earlier pass removed null statuses because this inequality filter does not match
			' them. The REPAIR and LOA branches repeat the same two steps.
			Dim dtRows2 As DataRow() = dt1.Select("status <> 'DISPATCHED'")
			
			For Each dtr As DataRow In dtRows2
				dt1.Rows.Remove(dtr)
			Next
			
		ElseIf cmbTaxi.SelectedIndex = 3 Then
			' On REPAIR
			Dim dtRows As DataRow() = dt1.Select("status is null")
			
			For Each dtr As DataRow In dtRows
				dt1.Rows.Remove(dtr)
			Next
			
			Dim dtRows2 As DataRow() = dt1.Select("status <> 'REPAIR'")
			
			For Each dtr As DataRow In dtRows2
				dt1.Rows.Remove(dtr)
			Next
			
		ElseIf cmbTaxi.SelectedIndex = 4 Then
			'LOA
			Dim dtRows As DataRow() = dt1.Select("status is null")
			
			For Each dtr As DataRow In dtRows
				dt1.Rows.Remove(dtr)
			Next
			
			Dim dtRows2 As DataRow() = dt1.Select("status <> 'LOA'")
			
			For Each dtr As DataRow In dtRows2
				dt1.Rows.Remove(dtr)
			Next
		End If
		
		' Binding replaces the previous result. ArrangeCol must run after it because it addresses
		' the generated columns by position.
		dg.DataSource = dt1
		
		
		
		ArrangeCol
		
	End Sub
	Private Sub ArrangeCol()
		' DID stays hidden but is still read by massDispatch as the assigned driver.
		dg.Columns(1).Visible = false
		
		With dg.Columns(0)
			.HeaderText = "ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(2)
			.HeaderText = "Taxi Unit"
			' Taxi Unit is the only Fill column, and its index 2 is the rubberCol passed to
			' printing.
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		End With
		
		With dg.Columns(3)
			.HeaderText = "Model"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(4)
			.HeaderText = "MV File No."
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(5)
			.HeaderText = "Engine No."
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(6)
			.HeaderText = "Chassis No."
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(7)
			.HeaderText = "Classification"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(8)
			.HeaderText = "Assigned Driver"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(9)
			.HeaderText = "Status"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		With dg.Columns(10)
			.HeaderText = "Current Driver"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		
		dg.ClearSelection
	End Sub
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	Sub BtnNewClick(sender As Object, e As EventArgs)
		dispatch
	End Sub
	Sub dispatch()
	If dg.SelectedRows.Count < 1 Then
			Exit Sub
	End If
	
	' Only REPAIR and DISPATCHED block a dispatch; LOA and blank statuses pass through to the
	' dispatching form.
	If IsDBNull(dg.SelectedCells(9).Value) = False Then
		If dg.SelectedCells(9).Value.ToString.Contains("REPAIR") Then
			MsgBox("The unit is under repair.",MsgBoxStyle.Exclamation)
			Exit Sub
		ElseIf dg.SelectedCells(9).Value.ToString.Contains("DISPATCHED") Then
			MsgBox("The unit is currently dispatched.",MsgBoxStyle.Exclamation)
			Exit Sub
		End If
	End If
	
		' The grid is not reloaded afterward, so a new dispatch shows only after the next load.
		With FRMTAXI_DISPATCHING
			.uid = CInt(dg.SelectedCells(0).Value)
			
			.ShowDialog()
		End With	
	End Sub
	
	Sub BtnDetailsClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		Dim res As DialogResult 
		
		' Opens the edit dialog for the selected unit's UID and refreshes only when it returns OK.
		With FRMTAXI_DETAILS_UPDATE
			.uid = CInt(dg.SelectedCells(0).Value)
			
			
			
			res = .ShowDialog()
			If res = DialogResult.OK Then
				LoadData
			End If
		End With
	End Sub
	Sub BtnClearClick(sender As Object, e As EventArgs)
		' Clearing Tag removes the single-unit WHERE clause on the next load; the grid itself is
		' not reloaded here.
		txtUnit.Text = "Unit [F2]"
		txtUnit.Tag = Nothing
	End Sub
	Sub BtnFindClick(sender As Object, e As EventArgs)
		findUnit
	End Sub
	Sub findUnit()
		Dim res As DialogResult 
		Using search As New FRMSEARCH
		
		search.src = "unit"
		res = search.ShowDialog
		' Cancelling the search leaves the current filter unchanged.
		If res <> DialogResult.OK Then
			Exit Sub
		End If
		
		Dim sqlDriverCon As New SQLControls
		sqlDriverCon.InitConnection()
		
		sqlDriverCon.AddParam("@UID", search.id, DbType.Int32)
		sqlDriverCon.ReadQuery("SELECT UNUM||' '||UPLATE TAXI FROM TBLTAXIUNITS WHERE UID = @UID")
		
		' Rows(0) expects the unit id returned by the search to exist in TBLTAXIUNITS.
		txtUnit.Text = sqlDriverCon.ds.Tables(0).Rows(0)("TAXI").ToString
		txtUnit.Tag = search.id
		End Using
	End Sub
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		' Column 2 (Taxi Unit) with orientation 1 (portrait), the same call F12 makes.
		printing(2,1)
	End Sub
	Sub printing(rubberCol As Integer,orientation As Integer)
		Dim cm As String = Nothing
		With FRMPRINTING
			.nuleft.Value = 0.3D
			.nuright.Value = 0.3D
			.compName = compName
			.headerText = "TAXI UNIT STATUS"
			.dateRange = Now.ToShortDateString
			.dg = dg
			
			.rubberCol = rubberCol
			' Any orientation other than 1 prints landscape.
			If orientation = 1 Then
				.rbPortrait.Checked = True
			Else
				.rbLandscape.Checked = True
			End If

			
			' Every header and footer text is set to Nothing and every footer column to 0, so only
			' the title, date and grid carry content.
			.foot1text = cm
			.foot1col = 0
			.foot2text = cm
			.foot3text = cm
			.foot4text = cm
			.foot5text = cm
			.foot6text = cm
			.foot2col = 0
			.foot3col = 0
			.foot4col = 0
			.foot5col = 0
			.foot6col = 0
			
			
			.headerLeftLabel1 = cm
			.headerLeftLabel2 = cm
			.headerLeftLabel3 = cm
			.headerLeftString1 = cm
			.headerLeftString2 = cm
			.headerLeftString3 = cm
			
			.headerRightLabel1 = cm
			.headerRightLabel2 = cm
			.headerRightLabel3 = cm
			.headerRightString1 = cm
			.headerRightString2 = cm
			.headerRightString3 = cm
			
			.footerRightLabel1 = cm
			.footerRightLabel2 = cm
			.footerRightLabel3 = cm
			.footerRightString1 = cm
			.footerRightString2 = cm
			.footerRightString3 = cm
			
			.ShowDialog()
		End With
	End Sub
	Sub BtnCreateClick(sender As Object, e As EventArgs)
		newUnit()
	End Sub
	Sub newUnit()
		Dim res As DialogResult
		
		With FRMTAXI_DETAILS_UPDATE
			' A uid of 0 opens the details form for a new unit rather than an existing one.
			.uid = 0
			res = .ShowDialog
			
			If res = DialogResult.OK Then
				LoadData
			End If
			 
		End With
	End Sub
	Sub BtnMassClick(sender As Object, e As EventArgs)
		massDispatch()
	End Sub
	Sub massDispatch()
		If MsgBox("Mass dispatching the following units:" & vbCrLf & vbCrLf & _
		          	"-With assigned driver" & vbCrLf & _
		          	"-Not under repair" & vbCrLf & _
		          	"-Not under LOA" & vbCrLf & vbCrLf & _
		          	"Continue?",MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
			Exit Sub
		End If
		
		Dim sqlTaxiCon As New SQLControls
		sqlTaxiCon.InitConnection()
		
		' Only rows currently in the grid are considered, so the status and unit filters limit
		' which units get dispatched.
		For x As Integer = 0 To dg.Rows.Count - 1 Step 1
			
			'check if the unit has an assigned driver
			If IsDBNull(dg.Rows(x).Cells(1).Value) Then
				Continue For
			End If
			
			'check if the unit is under a repair or LOA
			If IsDBNull(dg.Rows(x).Cells(9).Value) = false Then
				Continue for
			End If
			
			
			' A new DPID is fetched from GetID for each insert. DPDATE holds the date that
			' LoadData's today filter matches, and DPTIME the full timestamp.
			sqlTaxiCon.AddParam("@DPID", sqlTaxiCon.GetID("DPID", "TBLTAXI_DISPATCHING"),DBTYPE.Int32)
			sqlTaxiCon.AddParam("@UID", CInt(dg.Rows(x).Cells(0).Value),DBTYPE.Int32)
			sqlTaxiCon.AddParam("@DID", CInt(dg.Rows(x).Cells(1).Value),DBTYPE.Int32)
			sqlTaxiCon.AddParam("@DPDATE", Now,dbType.Date)
			sqlTaxiCon.AddParam("@DPTIME", Now,dbType.DateTime)
			
			sqlTaxiCon.ExecuteQuery("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE, DPTIME) " & _
			                        "				VALUES(@DPID, @UID, @DID, @DPDATE, @DPTIME)")
		Next
		
		' Reloading recomputes statuses, so the newly dispatched units show as DISPATCHED.
		LoadData
		
	End Sub
	Sub FRMTAXI_MONITORKeyDown(sender As Object, e As KeyEventArgs)
		' Each shortcut calls the same routine as its button.
		Select Case e.KeyCode
			Case Keys.F1
				newUnit
			Case Keys.F2
				findUnit
			Case Keys.F5
				LoadData
			Case Keys.F8
				dispatch
			Case Keys.F9
				massDispatch
			Case Keys.F12
				printing(2,1)
		End Select
	End Sub
End Class
