' Records a driver's leave of absence, either as a new record or as an edit of an existing one,
' and cancels the driver's open dispatches that the leave covers. The caller sets did or loaid and
' isEdit before the form loads. Loading fills the approver lists, then shows either the chosen
' driver's details or the saved record. activeDispatch fills the grid from the driver and start
' date, and saveData passes those rows to updateDispatch once the leave row is written. Control
' values also hold state: txtDriver.Tag and txtUnit.Tag carry the database IDs that get saved, and
' txtDays carries the day count that the save check reads.
Public Partial Class FRMDRIVER_LOA
	
	''' <summary>
	''' Key of the leave record being edited; it is read only when isEdit is True.
	''' </summary>
	Public loaid As Integer
	''' <summary>
	''' Driver ID preselected for a new leave; 0 means the user picks one through the lookup.
	''' </summary>
	Public did As Integer
	''' <summary>
	''' True switches loading to loadData and saving to an UPDATE of loaid instead of an INSERT with
	''' a fresh ID.
	''' </summary>
	Public isEdit As Boolean
	
	Public Sub New()
		'
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		'
		Me.InitializeComponent()
	End Sub
	
	Sub FRMDRIVER_LOALoad(sender As Object, e As EventArgs)
		' The approver lists must be filled first because loadData selects combo entries by their
		' display text.
		loadApprover()
		If (Not isEdit) Then
			If (did <> 0) Then loadDriver()
		Else
			loadData()
		End If
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub FRMDRIVER_LOAFormClosing(sender As Object, e As FormClosingEventArgs)
		' Clears the grid and inputs and resets did and isEdit, so these public values do not
		' carry over past the close.
		clearFields()
	End Sub
	
	Sub FRMDRIVER_LOAKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	Sub clearFields()
		dg.DataSource = Nothing
		
		txtDriver.Text = Nothing
		txtFormNo.Text = Nothing
		txtReason.Text = Nothing
		txtUnit.Text = Nothing
		dt.Value = Now
		dtStart.Value = Now
		dtEnd.Value = Now
		
		did = 0
		isEdit = False
	End Sub
	
	Sub loadUnit()
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		' Reads the driver ID from txtDriver.Tag, so a driver must be set before this runs.
		sqlQ.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
		sqlQ.ReadQuery("SELECT UID, UNUM || ' ' || UPLATE AS UNITNUM FROM TBLTAXIUNITS WHERE DID = @DID")
		
		' Only the first matching unit is used; with none, Tag 0 is what saveData stores as @UID.
		If (sqlQ.ds.Tables(0).Rows.Count > 0) Then
			txtUnit.Text = sqlQ.ds.Tables(0).Rows(0)("UNITNUM").ToString()
			txtUnit.Tag = CInt(sqlQ.ds.Tables(0).Rows(0)("uid"))
		Else
			txtUnit.Text = Nothing
			txtUnit.Tag = 0
		End If
	End Sub
	
	Sub loadApprover()
		Dim list As New Dictionary(Of Integer, String)
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		
		' Key 0 is the placeholder, and the save check rejects index 0 for the receiver; an
		' approver row with appid 0 would make Add throw on the duplicate key.
		list.Add(0, "- SELECT - ")
		
		sqlQ.ReadQuery("select * from TBLAPPROVER")
		For Each row As DataRow In sqlQ.ds.Tables(0).Rows
			list.Add(CInt(row("appid")), row("appname").ToString())
		Next
		
		cmbRcvd.DataSource = New BindingSource(list, Nothing)
		cmbRcvd.DisplayMember = "Value"
		cmbRcvd.ValueMember = "Key"
		cmbRcvd.SelectedIndex = 0
		
		' Each combo gets its own BindingSource over the same dictionary, so their selections move
		' independently.
		cmbApproved.DataSource = New BindingSource(list, Nothing)
		cmbApproved.DisplayMember = "Value"
		cmbApproved.ValueMember = "Key"
		cmbApproved.SelectedIndex = 0
	End Sub
	
	Sub loadDriver()
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		sqlQ.AddParam("@DID", Me.did, DbType.Int32)
		sqlQ.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
		
		Dim row As DataRow = sqlQ.ds.Tables(0).Rows(0)
		
		txtDriver.Text = row("dname").ToString()
		txtDriver.Tag = Me.did
		
		' The day count, unit and open dispatches all depend on the driver or the dates, so they
		' are refreshed once the driver is set.
		daysOff()
		loadUnit()
		activeDispatch()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		If (txtFormNo.Text.Trim() = Nothing) Then
			MsgBox("Please fill up the form number.", MsgBoxStyle.Exclamation)
			txtFormNo.Focus()
		Else
			' txtDays is below 1 only when the end date is before the start date, since daysOff
			' counts both ends.
			If (CInt(txtDays.Text) < 1) Then
				MsgBox("End date must at least one day from the start date.", MsgBoxStyle.Exclamation)
			Else
				If (txtReason.Text.Trim() = Nothing) Then
					MsgBox("Please specify the leave reason.", MsgBoxStyle.Exclamation)
					txtReason.Focus()
				Else
					If (cmbRcvd.SelectedIndex = 0) Then
						MsgBox("Please specify the person who received the application.", MsgBoxStyle.Exclamation)
					Else
						Dim ans As MsgBoxResult  = MsgBox("Processing LOA application. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
			
						If (ans <> MsgBoxResult.Yes) Then
							Exit Sub
						End If
						saveData()
					End If
				End If
				
			End If
		End If
	End Sub
	
	Sub saveData()
		Dim recID As Integer
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		
		' New records take their ID from GetID; edits keep loaid.
		If (Not isEdit) Then
			recID = sqlQ.GetID("LOAID", "TBLDRIVER_LOA")
		Else
			recID = Me.loaid
		End If
		
		' @LOAID is added first for the INSERT and last for the UPDATE, matching where it appears
		' in each statement's text.
		If (Not isEdit) Then sqlQ.AddParam("@LOAID", recID, DbType.Int32)
		sqlQ.AddParam("@FORMNUM", txtFormNo.Text.Trim(), DbType.String)
		sqlQ.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
		sqlQ.AddParam("@LOADATE", dt.Value, DbType.Date)
		sqlQ.AddParam("@STARTDATE", dtStart.Value, DbType.Date)
		sqlQ.AddParam("@ENDDATE", dtEnd.Value, DbType.Date)
		sqlQ.AddParam("@UID", CInt(txtUnit.Tag), DbType.Int32)
		sqlQ.AddParam("@REASON", txtReason.Text.Trim(), DbType.String)
		' The combos hold KeyValuePair items, so Key is the approver ID; an unchosen approver
		' saves as 0.
		sqlQ.AddParam("@RCVDBY", CType(cmbRcvd.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
		sqlQ.AddParam("@APPBY", CType(cmbApproved.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
		If (isEdit) Then sqlQ.AddParam("@LOAID", Me.loaid, DbType.Int32)
		
		Dim query As String = Nothing
		If (isEdit) Then
			query = "UPDATE TBLDRIVER_LOA Set FORMNUM = @FORMNUM, DID = @DID, LOADATE = @LOADATE, " & vbTab & vbTab & vbTab & vbTab & _ 
				"STARTDATE = @STARTDATE, ENDDATE = @ENDDATE, UID = @UID, REASON = @REASON, " & vbTab & vbTab & vbTab & vbTab & _ 
				"RCVDBY = @RCVDBY, APPBY = @APPBY WHERE LOAID = @LOAID"
		Else
			query = "INSERT INTO TBLDRIVER_LOA (LOAID, FORMNUM, DID, LOADATE, STARTDATE, ENDDATE, UID, " & vbTab & vbTab & vbTab & vbTab & _ 
				"REASON, RCVDBY, APPBY) " & vbTab & _ 
				"  VALUES(@LOAID, @FORMNUM, @DID, @LOADATE, @STARTDATE, @ENDDATE, @UID, @REASON, " & vbTab & vbTab & vbTab & vbTab & _ 
				"@RCVDBY, @APPBY)"
		End If
		
		If (Not sqlQ.ExecuteQuery(query)) Then
			MsgBox(sqlQ.errexception)
		Else
			' Dispatches are cancelled only after the leave row is written, and each is tagged
			' with the leave's ID.
			updateDispatch(recID)
			
			Me.Close()
		End If
	End Sub
	
	Sub updateDispatch(ByVal id As Integer)
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		
		Dim i As Integer
		
		' Column 0 of each grid row is DISPATCH_ID from activeDispatch; each dispatch is marked
		' cancelled with a reason such as LOA-12 for leave ID 12.
		For i = 0 To dg.Rows.Count - 1
			sqlQ.AddParam("@REASON", "LOA-" & id, DbType.String)
			sqlQ.AddParam("@DPID", CInt(dg.Rows(i).Cells(0).Value), DbType.Int32)
			sqlQ.ExecuteQuery("UPDATE TBLTAXI_DISPATCHING SET ISCANCELLED = 1, CANCELREASON = @REASON WHERE DPID = @DPID")
		Next
	End Sub
	
	Sub BtnLookupClick(sender As Object, e As EventArgs)
		findDriver()
	End Sub
	
	Sub findDriver()
		Using frm As New FRMSEARCH()
		' src tells the search form to list drivers; on OK, its id is the chosen driver.
		frm.src = "driver"
		
		If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
			Dim sqlQ As New SQLControls
			sqlQ.InitConnection()
			sqlQ.AddParam("@DID", frm.id, DbType.Int32)
			sqlQ.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")
			
			txtDriver.Tag = frm.id
			txtDriver.Text = sqlQ.ds.Tables(0).Rows(0)("DNAME").ToString()
			
			loadUnit()
			activeDispatch()
		End If
		End Using
	End Sub
	
	Sub DtStartValueChanged(sender As Object, e As EventArgs)
		' The open dispatch list depends on the start date, so it is requeried here but not when
		' only the end date changes.
		daysOff()
		
		activeDispatch()
	End Sub
	
	Sub DtEndValueChanged(sender As Object, e As EventArgs)
		daysOff()
	End Sub
	
	Sub daysOff()
		' Both dates are cut to midnight through the short date string, and one day is added to
		' the end so both ends count: a start on the 3rd and an end on the 5th give DATE2 on the
		' 6th and 3 days, and equal dates give 1.
		Dim DATE1 As Date = CDate(dtStart.Value.ToShortDateString())
		Dim DATE2 As Date = CDate(DateAdd(DateInterval.Day, 1, dtEnd.Value).ToShortDateString())
		Dim ctr As Long = DateDiff(DateInterval.Day, DATE1, DATE2, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
		txtDays.Text = ctr.ToString()
	End Sub
	
	Sub activeDispatch() 
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		sqlQ.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
		sqlQ.AddParam("@DATE1", dtStart.Value, DbType.Date)
		' Lists the driver's dispatches from the start date on that are not cancelled and have no
		' remittance; the LEFT JOIN leaves REMITID null for dispatches with no remittance.
		sqlQ.ReadQuery("Select A.DPID DISPATCH_ID, DPDATE DISPATCH_DATE FROM TBLTAXI_DISPATCHING A" & _ 
					   vbTab & vbTab & vbTab & "LEFT JOIN TBLREMITTANCES B On B.DPID = A.DPID" & _ 
					   vbTab & vbTab & vbTab & "WHERE DID = @DID AND ISCANCELLED IS NULL AND REMITID IS NULL AND DPDATE >= @DATE1")
		dg.DataSource = sqlQ.ds.Tables(0)
		dg.ClearSelection()
	End Sub
	
	Sub loadData()
		Dim sqlQ As New SQLControls
		sqlQ.InitConnection()
		sqlQ.AddParam("@LOAID", Me.loaid, DbType.Int32)
		' TBLAPPROVER is joined twice: D supplies the receiver's name as APPNAME, and E supplies
		' the approver's name, read as APPNAME1.
		sqlQ.ReadQuery("Select * FROM TBLDRIVER_LOA A" & _
					   vbTab & vbTab & vbTab & "INNER JOIN TBLDRIVERS B On B.DID = A.DID" & _
					   vbTab & vbTab & vbTab & "LEFT JOIN TBLTAXIUNITS C On C.UID = A.UID" & _
					   vbTab & vbTab & vbTab & "INNER JOIN TBLAPPROVER D On D.APPID = A.RCVDBY" & _
					   vbTab & vbTab & vbTab & "LEFT JOIN TBLAPPROVER E ON E.APPID = A.APPBY" & _
					   vbTab & vbTab & vbTab & "WHERE LOAID = @LOAID")
		
		Dim row As DataRow = sqlQ.ds.Tables(0).Rows(0)
		
		txtFormNo.Text = row("FORMNUM").ToString()
		txtDriver.Text = row("DNAME").ToString()
		txtDriver.Tag = CInt(row("DID"))
		dt.Value = CDate(row("LOADATE"))
		dtStart.Value = CDate(row("STARTDATE"))
		dtEnd.Value = CDate(row("ENDDATE"))
		
		txtReason.Text = row("REASON").ToString()
		
		cmbRcvd.SelectedIndex = cmbRcvd.FindStringExact(CStr(row("APPNAME")))
		' APPBY 0 means no approver was chosen, so the placeholder entry is selected.
		If (CInt(row("APPBY")) = 0) Then
			cmbApproved.SelectedIndex = 0
		Else
			cmbApproved.SelectedIndex = cmbApproved.FindStringExact(CStr(row("APPNAME1")))
		End If
		
		' The unit is requeried from the driver's current assignment rather than read from the
		' saved UID.
		loadUnit()
	End Sub
End Class
