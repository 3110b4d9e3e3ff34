' Records a taxi job order request from a form number, a unit and driver picked through FRMSEARCH
' lookups, a complaint text and a scheduled date. The lookups store the chosen display text in
' each box and the chosen ID in its Tag, and saveData later reads those IDs. Saving runs the
' checks, asks for confirmation, then inserts one TBLTAXI_JOBORDER row. For a job order scheduled
' today or earlier it may also stamp a check-in time and cancel that unit's dispatch for today.
' The fields are cleared on load, on closing and after a save.
Imports FirebirdSql.Data
Imports FirebirdSql.Data.FirebirdClient

Public Partial Class FRMJO_REQUEST
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMJO_REQUESTLoad(sender As Object, e As EventArgs)
		
		clearFields()
	End Sub
	
	''' <summary>
	''' Tags are reset along with the text, so an ID from an earlier lookup is not reused after the
	''' text is cleared.
	''' </summary>
	Sub clearFields()
		txtComplain.Text = Nothing
		txtDriver.Text = Nothing
		txtUnit.Text = Nothing
		txtFormNo.Text = Nothing
		
		txtDriver.Tag = Nothing
		txtUnit.Tag = Nothing
		
		dtSched.Value = Now
	End Sub
	
	Sub FRMJO_REQUESTFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields()
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		'check if there's joformno
		If (txtFormNo.Text.Trim = Nothing) Then
			MsgBox("Please fill up the form no.", MsgBoxStyle.Exclamation)
			txtFormNo.Focus()
			Exit Sub
		End If
		'check if there's unit
		If (txtUnit.Text.Trim = Nothing) Then
			MsgBox("Please specify the taxi unit.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		'check if there's driver
		If (txtDriver.Text.Trim = Nothing) Then
			MsgBox("Please specify the driver.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		'check if there's complain
		If (txtComplain.Text.Trim = Nothing) Then
			MsgBox("Please specify the complain.", MsgBoxStyle.Exclamation)
			txtComplain.Focus()
			Exit Sub
		End If
		
		'show yes/no dialog before saving
		If (MsgBox("Saving transaction. Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes) Then
			Exit Sub
		End If
		
		'save data into database
		saveData()
	End Sub
	
	Sub saveData()
		Dim sql As New SQLControls
		sql.InitConnection()
		Dim iAutoCheckIn As Boolean = False
		
		' Converting to a short date string and back to Date removes the time of day, so x counts
		' calendar days. A schedule set to today at any hour gives 0, and one set to tomorrow
		' gives 1, which skips the prompt.
		Dim dateNow As Date = Now.ToShortDateString
		Dim sched As Date = dtSched.Value.ToShortDateString
		Dim x As Long = DateDiff(DateInterval.Day, dateNow, sched)
		
		If (x <= 0) Then
			If (MsgBox("Job order auto check-in?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes) Then
				iAutoCheckIn = True
			End If
		End If
		
		' The same JOID goes into the insert and into the dispatch cancel reason further down.
		Dim iJOID As Integer = sql.GetID("JOID", "TBLTAXI_JOBORDER")
		sql.AddParam("@JOID", iJOID, DbType.Int32)
		sql.AddParam("@JOFORMNO", txtFormNo.Text.Trim, DbType.String)
		sql.AddParam("@UID", CInt(txtUnit.Tag), DbType.Int32)
		sql.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
		sql.AddParam("@MID", 0, DbType.Int32)
		sql.AddParam("@COMPLAIN", txtComplain.Text.Trim, DbType.String)
		sql.AddParam("@JODATESCHED", dtSched.Value, DbType.Date)
		sql.AddParam("@APPBY", 0, DbType.Int32)
		' The JOTIMEIN parameter, column and value are added only when iAutoCheckIn is True. The
		' column list and the VALUES list must stay in the same order.
		If (iAutoCheckIn) Then
			sql.AddParam("@JOTIMEIN", Now, DbType.DateTime)
		End If
		
		Dim sSQL As String = "INSERT INTO TBLTAXI_JOBORDER (JOID, JOFORMNO, UID, DID, MID, COMPLAIN, JODATESCHED, APPBY"
		If (iAutoCheckIn = True) Then
			sSQL &= ", JOTIMEIN"
		End If
		sSQL &= ")"
		
		Dim sValSQL As String = " VALUES(@JOID, @JOFORMNO, @UID, @DID, @MID, @COMPLAIN, @JODATESCHED, @APPBY"
		If (iAutoCheckIn = True) Then
			sValSQL &= ", @JOTIMEIN"
		End If
		sValSQL &= ")"
		
		sql.ExecuteQuery(sSQL & sValSQL)
		
		'check if taxi unit is dispatch
		If (iAutoCheckIn = True) Then
			' This runs after the insert, so a job order row exists before any dispatch for today
			' is cancelled. It runs only when checkIfDispatched returns True for this unit and
			' today's date.
			If (checkIfDispatched(CInt(txtUnit.Tag), dateNow) = True) Then
				cancelDispatch(iJOID, getDPID(CInt(txtUnit.Tag)))
			End If
		End If
		
		clearFields()
		
		Me.Close()
	End Sub
	
	Sub BtnLookupClick(sender As Object, e As EventArgs)
		findDriver()
	End Sub
	
	Sub findDriver()
		Using frm As New FRMSEARCH
		frm.src = "driver"
		
		If (frm.ShowDialog <> Windows.Forms.DialogResult.OK ) Then
			Exit Sub
		End If
		
		Dim sql As New SQLControls
		sql.InitConnection()
		
		sql.AddParam("@DID", frm.id, DbType.Int32)
		sql.ReadQuery("SELECT DID, DNAME FROM TBLDRIVERS WHERE DID = @DID")
		
		' Rows(0) expects the ID picked in FRMSEARCH to match a driver row.
		txtDriver.Text = sql.ds.Tables(0).Rows(0).Item("dname").ToString
		txtDriver.Tag = frm.id
		End Using
	End Sub
	
	Sub BtnUnitLookupClick(sender As Object, e As EventArgs)
		findUnit()
	End Sub
	
	Sub findUnit()
		Using frm As New FRMSEARCH
		frm.src = "unit"
		
		If (frm.ShowDialog <> Windows.Forms.DialogResult.OK ) Then
			Exit Sub
		End If
		
		Dim sql As New SQLControls
		sql.InitConnection()
		
		sql.AddParam("@UID", frm.id, DbType.Int32)
		' UNUM and UPLATE are joined with a space into one UNITNUM value for display.
		sql.ReadQuery("SELECT UID, UNUM || ' ' || UPLATE AS UNITNUM FROM TBLTAXIUNITS WHERE UID = @UID")
		
		txtUnit.Text = sql.ds.Tables(0).Rows(0).Item("UNITNUM").ToString
		txtUnit.Tag = frm.id
		End Using
	End Sub
	
	Sub FRMJO_REQUESTKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape 
				Me.Close()
		End Select
	End Sub
	
	''' <summary>
	''' The cancel reason links the dispatch to the job order. For example, joid 57 gives "JO-57".
	''' </summary>
	Sub cancelDispatch(joid As Integer, dpid As Integer)
		Dim sql As New SQLControls
		sql.InitConnection()
		
		sql.AddParam("@REASON", "JO-" & joid, DbType.String)
		sql.AddParam("@DPID", dpid, DbType.Int32)
		
		sql.ExecuteQuery("UPDATE TBLTAXI_DISPATCHING SET ISCANCELLED = 1, CANCELREASON = @REASON WHERE DPID = @DPID")
	End Sub
	
	''' <summary>
	''' Now is sent as DbType.Date so that it matches today's DPDATE. The DPID of the first matching
	''' row is returned.
	''' </summary>
	Function getDPID(uid As Integer) As Integer
		Dim sql As New SQLControls
		sql.InitConnection()
		
		sql.AddParam("@UID", uid, DbType.Int32)
		sql.AddParam("@DPDATE", Now, DbType.Date)
		
		sql.ReadQuery("SELECT DPID FROM TBLTAXI_DISPATCHING WHERE UID = @UID AND DPDATE = @DPDATE")
		
		Return CInt(sql.ds.Tables(0).Rows(0).Item("DPID"))
	End Function
End Class
