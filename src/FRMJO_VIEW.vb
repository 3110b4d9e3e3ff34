' Lists taxi job orders in the grid dg and runs the check-in, check-out, redispatch and print
' actions on the selected row. loadData builds a joined query from the date checkboxes and the
' unit stored in txtUnit.Tag, binds the first result table, then ArrangeCol labels the columns by
' position. The check-in and check-out routines reread the job order by JOID before stamping a
' time, and they call the dispatch helpers for the row's unit and driver. Buttons and the KeyDown
' shortcuts call the same routines. All database work goes through a fresh SQLControls per call,
' with parameters added before the query runs.
Public Partial Class FRMJO_VIEW
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub

	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Close
	End Sub
	Sub FRMJO_VIEWLoad(sender As Object, e As EventArgs)
		' Fill docking plus BringToFront keep the grid above any other docked control on the form.
		dg.Dock = DockStyle.Fill
		dg.BringToFront
	End Sub
	Sub BtnViewClick(sender As Object, e As EventArgs)
	    loadData
	End Sub
	''' <summary>
	''' The SELECT column order is a contract: ArrangeCol and the row actions use index 0 as JOID, 8
	''' as UID and 9 as DID.
	''' </summary>
	Sub loadData
	    Dim query As String
		
		Dim sql As New SQLControls
		sql.InitConnection
		
		' The vbTab runs between fragments are the only whitespace separating the joined clauses.
		query = "Select JOID, UNUM||' '||UPLATE UNIT, DNAME, COMPLAIN, JODATESCHED, JOTIMEIN, JOTIMEOUT, MNAME, A.UID, A.DID FROM TBLTAXI_JOBORDER A " & vbTab & vbTab & vbTab & _ 
			"INNER JOIN TBLDRIVERS B On B.DID = A.DID" & vbTab & vbTab & vbTab & _
			"INNER JOIN TBLTAXIUNITS C On C.UID = A.UID" & vbTab & vbTab & vbTab & _
			"LEFT JOIN TBLAPPROVER E On E.APPID = A.APPBY" & vbTab & vbTab & vbTab & _
			"LEFT JOIN TBLMECHANIC F ON F.MID = A.MID "
		
		' Only the first checked box in the order cb1 to cb4 adds a filter. dt1 holds the value
		' prepared by that box's CheckedChanged handler, for example 1/1/1970 for cb1.
		If cb1.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			query &= "WHERE JODATESCHED >= @date "
		ElseIf cb2.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			query &= "WHERE JODATESCHED = @date "
		ElseIf cb3.Checked Then
			sql.AddParam("@date", dt1.Value, DbType.Date)
			query &= "WHERE JODATESCHED = @date "
		ElseIf cb4.Checked Then
			sql.AddParam("@date1", dt1.Value, DbType.Date)
			sql.AddParam("@date2", dt2.Value, DbType.Date)
			query &= "WHERE JODATESCHED BETWEEN @date1 and @date2 "
		End If
		
		' Tag holds the UID chosen in findUnit; BtnClearClick sets it back to Nothing, which drops
		' this filter.
		If txtUnit.Tag IsNot Nothing Then
			sql.AddParam("@UID", CType(txtUnit.Tag, Integer), DbType.Int32)
			query &= "AND A.UID = @UID"
		End If
		
		sql.ReadQuery(query)
		dg.DataSource = sql.ds.Tables(0)
		
		ArrangeCol()
	End Sub
	''' <summary>
	''' The columns are addressed by position, so the indexes must follow the SELECT list in
	''' loadData. The two id columns are hidden but stay readable through SelectedCells.
	''' </summary>
	Private Sub ArrangeCol
		dg.Columns(8).Visible = False
		dg.Columns(9).Visible = False
		With dg.Columns(0)
			.HeaderText = "ID"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(1)
			.HeaderText = "Taxi Unit"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(2)
			.HeaderText = "Driver"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
		End With
		With dg.Columns(3)
			.HeaderText = "Complain"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
			.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
		End With
		With dg.Columns(4)
			.HeaderText = "Schedule"
			.DefaultCellStyle.Format = "MM/dd/yyyy"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(5)
			.HeaderText = "Check-In"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(6)
			.HeaderText = "Check-Out"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
		With dg.Columns(7)
			.HeaderText = "Mechanic"
			.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		End With
	End Sub
	Sub BtnCheckInOutClick(sender As Object, e As EventArgs)
	    joDetails
	End Sub
	''' <summary>
	''' The first selected cell is taken as the JOID column.
	''' </summary>
	Sub joDetails
	    If dg.SelectedRows.Count < 1 Then 
			Return
		End If
		With FRMJO_CHECKINOUT
			.joid = CType(dg.SelectedCells(0).Value, Integer)
		    .ShowDialog
		End With
	End Sub
	Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		' This early date makes the ">=" filter in loadData take in all earlier schedule dates.
		dt1.Value = #1/1/1970#
		dt1.Enabled = False
		dt2.Enabled = False
	End Sub
	Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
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
	Sub BtnClearClick(sender As Object, e As EventArgs)
		txtUnit.Text = "Unit [F2]"
		txtUnit.Tag = Nothing
	End Sub
	Sub BtnFindClick(sender As Object, e As EventArgs)
	   findUnit
	End Sub
	''' <summary>
	''' The unit text shown comes from a second lookup by the id the search form returns, and
	''' Rows(0) expects that UID to exist.
	''' </summary>
	Sub findUnit
	    Using f As New FRMSEARCH
		f.src = "unit"
		If f.ShowDialog<>DialogResult.OK Then
			Return
		End If
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@UID", f.id, DbType.Int32)
		sql.ReadQuery("SELECT UNUM||' '||UPLATE TAXI FROM TBLTAXIUNITS WHERE UID = @UID")
		txtUnit.Text = sql.ds.Tables(0).Rows(0).Item("TAXI").ToString
		txtUnit.Tag = f.id 
		End Using
	End Sub
	Sub BtnNewClick(sender As Object, e As EventArgs)
	    newJO
	End Sub
	Sub newJO
	    With FRMJO_REQUEST
			.ShowDialog
		End With
	End Sub
	Sub BtnCheckInClick(sender As Object, e As EventArgs)
	   checkingIn
	End Sub
	''' <summary>
	''' If JOTIMEIN is already set, the method returns without a prompt, so a job order is only
	''' checked in once.
	''' </summary>
	Sub checkingIn
	     If dg.SelectedRows.Count < 1 Then 
			Return
		End If
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@JOID", CType(dg.SelectedCells(0).Value, Integer), DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLTAXI_JOBORDER WHERE JOID = @JOID")
		If IsDBNull(sql.ds.Tables(0).Rows(0).Item("JOTIMEIN"))= False Then
			Return
		End If
		If MsgBox("Taxi unit checking in. Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
			Return
		End If
		sql.AddParam("@JOTIMEIN", Now, DbType.DateTime)
		sql.AddParam("@JOID", CType(dg.SelectedCells(0).Value, Integer), DbType.Int32)
		sql.ExecuteQuery("UPDATE TBLTAXI_JOBORDER SET JOTIMEIN = @JOTIMEIN WHERE JOID = @JOID")
		' When checkIfDispatched reports true for the unit's UID and today's date, today's
		' dispatch for that unit is cancelled and tagged with this job order.
		If checkIfDispatched(CType(dg.SelectedCells(8).Value, Integer), CDate(Now.ToShortDateString)) = True Then
			cancelDispatch(CType(dg.SelectedCells(0).Value, Integer), getDPID(CType(dg.SelectedCells(8).Value, Integer)))
		End If
		With FRMJO_CHECKINOUT
			.joid = CType(dg.SelectedCells(0).Value, Integer)
		    .ShowDialog
		End With
	End Sub
	Sub BtnCheckOutClick(sender As Object, e As EventArgs)
		checkingOut
	End Sub
	''' <summary>
	''' Mirrors checkingIn for JOTIMEOUT. If the user declines the redispatch prompt, the method
	''' returns before the details form opens.
	''' </summary>
	Sub checkingOut
	    If dg.SelectedRows.Count < 1 Then 
			Return
		End If
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@JOID", CType(dg.SelectedCells(0).Value, Integer), DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLTAXI_JOBORDER WHERE JOID = @JOID")
		If IsDBNull(sql.ds.Tables(0).Rows(0).Item("JOTIMEOUT")) = False Then
			Return
		End If
		If MsgBox("Taxi unit checking out. Continue?",MsgBoxStyle.Question+MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
			Return
		End If
		sql.AddParam("@JOTIMEOUT", Now, DbType.DateTime)
		sql.AddParam("@JOID", CType(dg.SelectedCells(0).Value, Integer), DbType.Int32)
		sql.ExecuteQuery("UPDATE TBLTAXI_JOBORDER SET JOTIMEOUT = @JOTIMEOUT WHERE JOID = @JOID")
		If MsgBox("Would you like to redispatch this unit?",MsgBoxStyle.Question+MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
			Return
		End If
		reDispatch
		With FRMJO_CHECKINOUT
			.joid = CType(dg.SelectedCells(0).Value, Integer)
		    .ShowDialog
		End With
	End Sub
	Sub cancelDispatch(joid As Integer, dpid As Integer)
		Dim sql As New SQLControls
		sql.InitConnection
		' The reason links the cancellation to the job order, for example JOID 42 gives "JO-42".
		sql.AddParam("@REASON", "JO-" & joid, DbType.String)
		sql.AddParam("@DPID", dpid, DbType.Int32)
		sql.ExecuteQuery("UPDATE TBLTAXI_DISPATCHING SET ISCANCELLED = 1, CANCELREASON = @REASON WHERE DPID = @DPID")
	    
	End Sub
	
	''' <summary>
	''' Binding Now as DbType.Date matches DPDATE on today's date. The first matching row's DPID is
	''' returned.
	''' </summary>
	Function getDPID(uid As Integer) As Integer
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@UID", uid, DbType.Int32)
		sql.AddParam("@DPDATE", NOW, DbType.Date)
		sql.ReadQuery("SELECT DPID FROM TBLTAXI_DISPATCHING WHERE UID = @UID AND DPDATE = @DPDATE")
		Return sql.ds.Tables(0).Rows(0).Item("DPID")
	End Function
	Sub BtnPrintClick(sender As Object, e As EventArgs)
		printing(3, 2)
	End Sub
	''' <summary>
	''' rubberCol and orientation pass straight to FRMPRINTING. An orientation of 1 selects portrait
	''' and any other value selects landscape, so the buttons' (3, 2) prints landscape with column
	''' 3, the Fill-sized Complain column.
	''' </summary>
	Sub printing(rubberCol As Integer, orientation As Integer)
	    Dim dateRange As String = Nothing
		' A single date is printed for cb2 or cb3, and a "start - end" range otherwise.
		If cb2.Checked Or cb3.Checked Then
			dateRange = dt1.Value.ToShortDateString
		Else
			dateRange = dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString
		End If
		
		' FRMPRINTING is used through its default instance, so every header and footer field is
		' set here instead of relying on what an earlier caller left in it.
		With FRMPRINTING
			.nuleft.Value = 0.3D
			.nuright.Value = 0.3D
			.compName = compName
			.headerText = "JOB ORDER"
			.dateRange = dateRange
			.dg = dg
			.rubberCol = rubberCol
			
			If orientation = 1 Then
				.rbPortrait.Checked = TRUE
			Else
				.rbLandscape.Checked = TRUE	
			End If
			
			.foot1text = Nothing
			.foot1col = 0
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
	''' Inserts a new dispatch row for the selected unit and driver, taken from hidden columns 8 and
	''' 9. The key comes from sql.GetID, and the date and time are both stamped from Now.
	''' </summary>
	Sub reDispatch
		Dim sql As New SQLControls
		sql.InitConnection
		sql.AddParam("@DPID", sql.GetID("dpid", "tbltaxi_dispatching"), DbType.Int32)
		sql.AddParam("@UID", CType(dg.SelectedCells(8).Value, Integer), DbType.Int32)
		sql.AddParam("@DID", CType(dg.SelectedCells(9).Value, Integer), DbType.Int32)
		sql.AddParam("@DPDATE", Now, DbType.Date)
		sql.AddParam("@DPTIME", Now, DbType.DateTime)
		sql.ExecuteQuery("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE, DPTIME) " & vbTab & vbTab & vbTab & _ 
			"VALUES(@DPID, @UID, @DID, @DPDATE, @DPTIME)")
		MsgBox("Unit has been redispatched.", MsgBoxStyle.Information)
	End Sub
	''' <summary>
	''' The shortcuts run the same routines as the buttons. F12 uses the same print arguments as
	''' BtnPrintClick.
	''' </summary>
	Sub FRMJO_VIEWKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F1
				newJO
			Case Keys.F2
				findUnit
			Case Keys.F5
				loadData
			Case Keys.F6
				joDetails
			Case Keys.F12
				printing(3, 2)
		End Select
	End Sub
	
End Class
