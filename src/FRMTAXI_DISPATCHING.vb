' Dispatches one taxi unit, chosen by uid, to a driver for a run of consecutive days. On load it
' reads the unit and its assigned driver from the database, and the user can pick another driver
' through a search dialog. Dispatching checks every day for unit or driver conflicts and for
' leave, then inserts one TBLTAXI_DISPATCHING row per day. The unit's ID is kept in txtUnit.Tag
' and the driver's ID in txtDriver.Tag.
Public Partial Class FRMTAXI_DISPATCHING
	''' <summary>
	''' Must be set before the form loads, because the Load handler queries the unit by it.
	''' </summary>
	Public uid As Integer
	
	Public Sub New()
		InitializeComponent()
	End Sub
	
	Sub FRMTAXI_DISPATCHINGLoad(sender As Object, e As EventArgs)
		Dim dbc As New SQLControls
		Dim d As DataRow
		
		dbc.InitConnection
		dbc.AddParam("@UID", uid, DbType.Int32)
		
		' The vbTab joins act as whitespace between SQL clauses, and the LEFT JOIN keeps units
		' with no driver, leaving DID null.
		If dbc.ReadQuery("Select * FROM TBLTAXIUNITS U" & vbTab & vbTab & vbTab & _
			"LEFT JOIN TBLDRIVERS D On D.DID = U.DID" & vbTab & vbTab & vbTab & _
			"WHERE UID = @UID") = False Then
			MsgBox(dbc.errexception)
			Exit Sub
		End If
		
		d = dbc.ds.Tables(0).Rows(0)
		
		txtUnit.Text = d("UNUM").ToString & " " & d("UPLATE").ToString & " " & d("UBODYNUM").ToString
		txtUnit.Tag = CInt(d("UID"))
		
		' The assigned driver starts out as the selected driver, while txtAssign keeps the
		' assigned name so the leave check can tell whether the driver was changed.
		If IsDBNull(d("DID")) = False Then
			txtAssign.Text = d("DNAME").ToString
			txtDriver.Text = d("DNAME").ToString
			txtDriver.Tag = CInt(d("DID"))
			
			' CHECK IF DRIVER IS ON LOA
			If isOnLOA(d("DID"), Now()) = True Then
				cbLOA.Checked = True
			Else
				cbLOA.Checked = False
			End If
		Else
			txtAssign.Text = vbNullString
			txtDriver.Text = vbNullString
			' vbNullString is Nothing, so the Tag becomes Nothing and dispatching will ask for a
			' driver.
			txtDriver.Tag = vbNullString
		End If
	End Sub
	
	Sub BtnDispatchClick(sender As Object, e As EventArgs)
		If txtDriver.Tag Is Nothing Then
			MsgBox("Please select driver.", MsgBoxStyle.Exclamation)
			Exit Sub
		ElseIf nudDays.Value <= 0 Then
			MsgBox("Number of days must be at least 1.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		Dim chkDay As Decimal
		' Every day is checked before any row is inserted, so a conflict on a later day inserts
		' nothing. For 3 days from day D, it tests D, D+1 and D+2.
		For chkDay = 0 To nudDays.Value - 1
			If isDispatched(txtUnit.Tag, DateAdd(DateInterval.Day, chkDay, dt.Value)) = True Then
				MsgBox("Unit is already dispatch on this date.", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
			
			If isDriverDispatched(txtDriver.Tag, DateAdd(DateInterval.Day, chkDay, dt.Value)) = True Then
				MsgBox("Driver is already dispatch on this date.", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		Next
		
		' Leave blocks only the unit's assigned driver, matched by name, so a different driver
		' picked through the search passes.
		If cbLOA.Checked = True Then
			If txtDriver.Text.Trim = txtAssign.Text.Trim Then
				MsgBox("This driver in on leave.", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		End If
		
		If MsgBox("Dispatching unit. Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm") = MsgBoxResult.No Then
			Exit Sub
		End If
		
		Dim dbc As New SQLControls
		Dim x As Decimal
		dbc.InitConnection
		
		For x=0 to nudDays.Value-1
			' Each day gets its own row with an ID from GetID. DPDATE moves forward one day at a
			' time, while DPTIME records the moment of dispatch.
			dbc.AddParam("@DPID", dbc.GetID("dpid", "tbltaxi_dispatching"), DbType.Int32)
			dbc.AddParam("@UID", CInt(txtUnit.Tag), DbType.Int32)
			dbc.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
			dbc.AddParam("@DPDATE", DateAdd(DateInterval.Day, x, dt.Value), DbType.Date)
			dbc.AddParam("@DPTIME", Now(), DbType.DateTime)
			
			dbc.ExecuteQuery("INSERT INTO TBLTAXI_DISPATCHING (DPID, UID, DID, DPDATE, DPTIME) " & vbTab & vbTab & vbTab & _
				"VALUES(@DPID, @UID, @DID, @DPDATE, @DPTIME)")
		Next
		
		MsgBox("Unit has been dispatched.")
		clearFields
		Close
	End Sub
	
	Sub BtnDriverClick(sender As Object, e As EventArgs)
		findDriver()
	End Sub
	
	Sub findDriver()
		Using frm As New FRMSEARCH
		frm.src = "driver"
		
		' Cancelling the search keeps the current driver.
		If frm.ShowDialog <> DialogResult.OK Then Exit Sub
		
		Dim dbc As New SQLControls
		dbc.InitConnection
		dbc.AddParam("@ID", frm.id, DbType.Int32)
		dbc.ReadQuery("SELECT DID, DNAME FROM TBLDRIVERS WHERE DID = @ID")
		txtDriver.Text = dbc.ds.Tables(0).Rows(0).Item("dname").ToString
		txtDriver.Tag = frm.id
		End Using
	End Sub
	
	Sub BtnCancelClick(sender As Object, e As EventArgs)
		close
	End Sub
	
	Sub clearFields
		txtAssign.Text = vbNullString
		txtDriver.Text = vbNullString
		txtUnit.Text = vbNullString
		cbLOA.Checked = False
		nudDays.Value = 0
		dt.Value = Now()
	End Sub
	
	Sub FRMTAXI_DISPATCHINGFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields
	End Sub
	
	Sub FRMTAXI_DISPATCHINGKeyDown(sender As Object, e As KeyEventArgs)
		' Escape closes the form, and FormClosing then clears its fields.
		Select Case e.KeyCode
			Case Keys.Escape
				close
		End Select
	End Sub
End Class
