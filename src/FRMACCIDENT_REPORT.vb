' Edits one taxi accident report: the unit and driver, when and where it happened, police
' notification, the adversary, three approver picks, linked disbursements and job orders, and
' optional charges to the driver and to the adversary. accid picks the record: 0 starts a blank
' report, and any other value is read by loadingData, which fills the fields, charges and both
' grids and then locks the form. Edit unlocks the fields and sets isEdit, so saveData updates the
' existing TBLACCIDENT row instead of inserting one under an id from GetID. After the header row
' is written, saveData deletes and reinserts the disbursement, job order and charge rows for that
' id, then stores the id back in accid. calc keeps the total and the company's share in step as
' the grids and charge amounts change.
Public Partial Class FRMACCIDENT_REPORT
	
	''' <summary>
	''' True once Edit has been pressed; saveData then runs an UPDATE keyed by accid, otherwise an
	''' INSERT.
	''' </summary>
	Private isEdit As Boolean
    ''' <summary>
    ''' Id of the report shown; 0 means a new, unsaved report when the form loads.
    ''' </summary>
    Public accid As Integer
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Public Sub FRMACCIDENT_REPORTLoad(sender As Object, e As EventArgs)
		'
		'Loading dropdowns
		'
        loadAdmin()	
		'
		'loading data
		'
		If accid = 0 Then
			Me.clearFields()
            ' Comes after clearFields, because its call to unlockingFields enables every top-level
            ' button, this one included; Cancel reloads from the database, so it has no stored
            ' record to return to yet.
            btnCancel.Enabled = False
		Else
			Me.loadingData()
		End If
	End Sub
	Public Sub BtnNewClick(sender As Object, e As EventArgs)
        clearFields()
        btnCancel.Enabled = False
    End Sub
	
	Public Sub BtnCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
	
	Public Sub BtnEditClick(sender As Object, e As EventArgs)
		isEdit = True
		' Leaves accid as it is, so the next save overwrites the same record.
		Me.unlockingFields
	End Sub
	
	Public Sub BtnCancelClick(sender As Object, e As EventArgs)
        ' Reloads the stored record, discarding unsaved edits, and locks the form again.
        Me.loadingData()
    End Sub
	

    Sub lockingFields()
		' Walks only the form's top-level controls; controls inside a GroupBox follow the group's
		' Enabled state.
		For Each c As Control In Me.Controls
			If TypeOf c Is TextBox Then
				c.Enabled = False
			ElseIf TypeOf c Is DateTimePicker Then
				c.Enabled = False
			ElseIf TypeOf c Is GroupBox Then
				c.Enabled = False
			ElseIf TypeOf c Is ComboBox Then
				c.Enabled = False
			ElseIf TypeOf c Is Button Then
				c.Enabled = False
			ElseIf TypeOf c Is CheckBox Then
				c.Enabled = False
			ElseIf TypeOf c Is DataGridView Then
				c.Enabled = False
			End If

		Next

		' After the loop has disabled every button, only New, Close and Edit are turned back on,
		' so a locked report can only be started over, closed or opened for editing.
		btnNew.Enabled = True
		btnClose.Enabled = True
		dg.Enabled = False
		btnEdit.Enabled = True
		btnSave.Enabled = False
	End Sub

	Sub unlockingFields()
		For Each c As Control In Me.Controls
			If TypeOf c Is TextBox Then
				c.Enabled = True
			ElseIf TypeOf c Is DateTimePicker Then
				c.Enabled = True
			ElseIf TypeOf c Is GroupBox Then
				c.Enabled = True
			ElseIf TypeOf c Is ComboBox Then
				c.Enabled = True
			ElseIf TypeOf c Is Button Then
				c.Enabled = True
			ElseIf TypeOf c Is CheckBox Then
				c.Enabled = True
			ElseIf TypeOf c Is DataGridView Then
				c.Enabled = True
			End If

		Next

		dg.Enabled = True
		btnSave.Enabled = True
		btnEdit.Enabled = False
		btnNew.Enabled = True
		btnClose.Enabled = True

		' The charge amount boxes follow their check boxes, so an unchecked charge stays read-only
		' even in edit mode.
		If cb1.Checked = True Then
			txtChargeAmt.Enabled = True
		Else
			txtChargeAmt.Enabled = False
		End If

		If cb2.Checked = True Then
			txtChargeAmt2.Enabled = True
		Else
			txtChargeAmt2.Enabled = False
		End If

	End Sub

	Sub clearFields()

		' Assigning Nothing to Text leaves the box empty.
		txtPlate.text = Nothing
		txtDriver.text = Nothing
		txtDesc.text = Nothing
		txtLoc.text = Nothing
		txtNote.text = Nothing
		txtAdName.Text = Nothing
		txtAdPlate.Text = Nothing
		txtChargeAmt.Text = Nothing
		cb1.Checked = False
		cb2.Checked = False

		' The Tags hold the selected unit and driver ids; Nothing here is what BtnAddClick and
		' BtnSelectDBClick test for "no unit chosen".
		txtPlate.Tag = Nothing
		txtDriver.Tag = Nothing


		dtDate.value = Now()
		dtTime.value = Now()

		dg.Rows.Clear()
		dg1.Rows.Clear()
		' Runs after both grids are emptied so the total labels drop back to zero.
		calc()
		rbNo.Checked = True

		' Index 0 is the "- SELECT -" entry that loadAdmin puts first, stored as key 0.
		cmbApp.SelectedIndex = 0
		cmbPrep.SelectedIndex = 0
		cmbChecked.SelectedIndex = 0

		unlockingFields()
		' Set after unlockingFields so the next save inserts a new report.
		isEdit = False
	End Sub
	
	Public Sub loadingData()

        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@ACCID", accid, DbType.Int32)
        ' The vbTab characters only separate the clauses. Units and drivers are inner joins, so
        ' the report must point to both to be found; the three approver joins are left joins, so
        ' an approver id of 0 still returns the row.
        sql.ReadQuery("Select * FROM TBLACCIDENT A" & vbTab & vbTab & vbTab & _
				   "INNER JOIN TBLTAXIUNITS B On B.UID = A.UID" & vbTab & vbTab & vbTab & _
						  "INNER JOIN TBLDRIVERS C On C.DID = A.DID" & vbTab & vbTab & vbTab & _
								 "LEFT JOIN TBLAPPROVER D On D.APPID = A.PREPBY" & vbTab & vbTab & vbTab & _
										"LEFT JOIN TBLAPPROVER E On E.APPID = A.CHECKBY" & vbTab & vbTab & vbTab & _
											   "LEFT JOIN TBLAPPROVER F ON F.APPID = A.APPBY" & vbTab & vbTab & vbTab & _
														"WHERE ACCID = @ACCID")

		' Takes the first row as is; the query must find the accident.
		Dim row As DataRow = sql.ds.Tables(0).Rows(0)

		' Same "unit number, space, plate" text that findUnit builds.
		txtPlate.Text = row("UNUM").ToString & " " & row("UPLATE").ToString
        txtDriver.Text = row("DNAME").ToString
        txtLoc.Text = row("ACCLOC").ToString
        txtDesc.Text = row("ACCDESC").ToString
		txtAdName.Text = row("ADNAME").ToString
		txtAdPlate.Text = row("ADPLATE").ToString
        txtNote.Text = row("ACCNOTE").ToString

		If CInt(row("ISCHARGEDRIVER")) = 1 Then
			cb1.Checked = True
		Else
			cb1.Checked = False
		End If
		If CInt(row("ISCHARGEADVERSARY")) = 1 Then
			cb2.Checked = True
		Else
			cb2.Checked = False
        End If

		' The Tags must be set here, before loadDriverAR below reads the driver id from
		' txtDriver.Tag.
		txtPlate.Tag = CInt(row("UID"))
		txtDriver.Tag = CInt(row("DID"))

		dtDate.value = CDate(row("ACCDATE"))
		' Only the time of day counts: a stored time of 14:30 becomes today at 14:30 in the
		' picker.
		dtTime.value = Date.Today + CType(row("ACCTIME"), TimeSpan)

		If CInt(row("ISPOLICENOTIFIED")) = 1 Then
			rbYes.checked = True
		Else
			rbNo.checked = True
		End If

		' Position 0 is the "- SELECT -" placeholder added in loadAdmin. Any other stored approver
		' id is looked up by key through SelectedValue.
		If CInt(row("PREPBY")) <> 0 Then
			cmbPrep.SelectedValue = CInt(row("PREPBY"))
		Else
			cmbPrep.SelectedIndex = 0
		End If

		If CInt(row("CHECKBY")) <> 0 Then
			cmbChecked.SelectedValue = CInt(row("CHECKBY"))
		Else
			cmbChecked.SelectedIndex = 0
		End If

		If CInt(row("APPBY")) <> 0 Then
			cmbApp.SelectedValue = CInt(row("APPBY"))
		Else
			cmbApp.SelectedIndex = 0
		End If

		' Charge rows are read only when their flag is 1.
		If CInt(row("ISCHARGEDRIVER")) = 1 Then
			Me.loadDriverAR()
		End If

		If CInt(row("ISCHARGEADVERSARY")) = 1 Then
			Me.loadAdversaryAR()
		End If

		' loadDB returns early without calling calc when it finds no rows, but loadJO, which runs
		' after it, always ends in calc, so the totals are refreshed either way.
		Me.loadDB()
		Me.loadJO()

		' Locks last, so a loaded report opens read-only until Edit is pressed.
		Me.lockingFields()

	End Sub
	
	''' <summary>
	''' Reads the driver's charge for this accident, matched on accid and the driver id in
	''' txtDriver.Tag; the first matching row is taken.
	''' </summary>
	Sub loadDriverAR()

		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@ACCID", Me.accid, DbType.Int32)
		sql.AddParam("@DID", CInt(Me.txtDriver.tag), DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLAR WHERE ACCID = @ACCID AND DID = @DID")

		Dim row As DataRow = sql.ds.Tables(0).Rows(0)

		txtChargeAmt.Text = cfrmt(CDbl(row("ARAMT")))


	End Sub

	''' <summary>
	''' The adversary's charge is the TBLAR row for this accident with DID 0, the value
	''' saveAdversaryAR writes.
	''' </summary>
	Sub loadAdversaryAR()

		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@ACCID", Me.accid, DbType.Int32)
		sql.AddParam("@DID", 0, DbType.Int32)
		sql.ReadQuery("SELECT * FROM TBLAR WHERE ACCID = @ACCID AND DID = @DID")

		Dim row As DataRow = sql.ds.Tables(0).Rows(0)

		txtChargeAmt2.Text = cfrmt(CDbl(row("ARAMT")))

	End Sub

	''' <summary>
	''' Fills the disbursement grid with id, description and amount (column 2 holds the amount as
	''' cfrmt text, which calc reads back).
	''' </summary>
	Sub loadDB()
		Dim sql As New SQLControls
		sql.InitConnection()
		dg1.Rows.Clear()
		sql.AddParam("@ACCID", Me.accid, DbType.Int32)
		sql.ReadQuery("Select A.DBID, DBDESC, DBAMT FROM TBLACCIDENT_DB A" & _
											   " INNER JOIN TBLDISBURSEMENT B On B.DBID = A.DBID" & _
													" WHERE ACCID = @ACCID")

		If sql.ds.Tables(0).Rows.Count < 1 Then
			Exit Sub
		End If

		For Each row As DataRow In sql.ds.Tables(0).Rows
			Dim _DBID As Integer = CInt(row("DBID"))
			Dim _DBDESC As String = row("DBDESC").ToString
			Dim _DBAMT As Double = CDbl(row("DBAMT"))

			dg1.Rows.Add(_DBID, _DBDESC, cfrmt(_DBAMT))
		Next

		dg1.ClearSelection()
		calc()
	End Sub

	''' <summary>
	''' Fills the job order grid with each linked job order's complaint and the sum of its item
	''' prices; the IIF turns a job order with no items into a total of 0.
	''' </summary>
	Sub loadJO()
		Dim sql As New SQLControls
		sql.InitConnection()
		dg.Rows.Clear()
		sql.AddParam("@ACCID", Me.accid, DbType.Int32)
		sql.ReadQuery("Select A.JOID, COMPLAIN, IIF(TOTAL IS NULL, 0, TOTAL) TOTAL FROM TBLACCIDENT_JO A " & vbTab & vbTab & vbTab & _
						  "LEFT JOIN (Select JOID, SUM(ITEMPRICE) TOTAL FROM TBLTAXI_JOBORDER_ITEMS GROUP BY JOID) " & _
							 "B On B.JOID = A.JOID " & vbTab & vbTab & vbTab & _
								  "INNER JOIN TBLTAXI_JOBORDER C On C.JOID = A.JOID " & vbTab & vbTab & vbTab & _
										 "WHERE ACCID = @ACCID")

		If sql.ds.Tables(0).Rows.Count < 1 Then
			calc()
			Exit Sub
		End If

		For Each row As DataRow In sql.ds.Tables(0).Rows
			Dim JOID As Integer = CInt(row("JOID"))
			Dim PART As String = row("COMPLAIN").ToString
			Dim TOTAL As Double = CDbl(row("TOTAL"))

			dg.Rows.Add(JOID, PART, cfrmt(TOTAL))
		Next

		dg.ClearSelection()
		calc()
	End Sub
	
	Sub loadAdmin()
        'Prep by, checked by, noted & approved
        Dim bs As BindingSource
        ' Key 0 is the placeholder; an approver stored with APPID 0, or any repeated APPID, would
        ' make Add throw.
        Dim dd As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)
        Dim sql As New SQLControls
        sql.InitConnection()
        'bind combo
        dd.add(0, "- SELECT - ")
        sql.ReadQuery("select * from TBLAPPROVER ORDER BY APPID")
        For Each r As DataRow In sql.ds.Tables(0).Rows
            dd.add(CInt(r("appid")), r("appname").ToString)
        Next
        ' Each combo gets its own BindingSource over the same dictionary; combos sharing one
        ' source would share a current position, so choosing in one would change the others.
        bs = New BindingSource(dd, Nothing)
        cmbPrep.DataSource = bs
        cmbPrep.DisplayMember = "Value"
        cmbPrep.ValueMember = "Key"
        cmbPrep.selectedindex = 0
        bs = New BindingSource(dd, Nothing)
        cmbChecked.DataSource = bs
        cmbChecked.DisplayMember = "Value"
        cmbChecked.ValueMember = "Key"
        cmbChecked.selectedindex = 0
        bs = New BindingSource(dd, Nothing)
        cmbApp.DataSource = bs
        cmbApp.DisplayMember = "Value"
        cmbApp.ValueMember = "Key"
        cmbApp.selectedindex = 0
    End Sub
	
	Public Sub BtnLookUnitClick(sender As Object, e As EventArgs)
        Me.findUnit()
    End Sub
	
	Sub findUnit()
        ' The Using block disposes the dialog on every path, Exit Sub included.
        Using frm As New FRMSEARCH
        frm.src = "unit"
        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@UID", frm.id, DbType.Int32)
        sql.ReadQuery("SELECT UNUM||' '||UPLATE PLATE FROM TBLTAXIUNITS WHERE UID = @UID")

        txtPlate.Text = sql.ds.Tables(0).Rows(0)("PLATE").ToString
		' The Tag keeps the unit id that saveData writes as UID; the Text is only for display.
		txtPlate.Tag = frm.id

        End Using
    End Sub
	
	Public Sub BtnLookDriverClick(sender As Object, e As EventArgs)
        Me.findDriver()
    End Sub
	
	Sub findDriver()
        Using frm As New FRMSEARCH
        frm.src = "driver"
        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim sql As New SQLControls
        sql.InitConnection()
        sql.AddParam("@DID", frm.id, DbType.Int32)
        sql.ReadQuery("SELECT DNAME FROM TBLDRIVERS WHERE DID = @DID")

        txtDriver.Text = sql.ds.Tables(0).Rows(0)("DNAME").ToString
        ' The driver id kept here is written as DID and used for the driver's charge row.
        txtDriver.Tag = frm.id

        End Using
    End Sub
	
	Public Sub BtnAddClick(sender As Object, e As EventArgs)
        ' A unit is required first because its id is passed to the search dialog.
        If txtPlate.tag Is Nothing Then
            MsgBox("Please select the taxi unit number.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Using frm As New FRMSEARCH2
        frm.src = "jo"
        frm.inID = CInt(txtPlate.Tag)

        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@JOID", frm.outID, DbType.Int32)

        ' ReadQuery's result is checked here; on False the message from errexception is shown and
        ' nothing is added to the grid.
        If Not sql.ReadQuery("Select A.JOID, COMPLAIN, IIF(TOTAL IS NULL, 0, TOTAL) TOTAL FROM TBLTAXI_JOBORDER A " & vbTab & vbTab & vbTab & vbTab & _
                                 "LEFT JOIN (Select JOID, SUM(ITEMPRICE) TOTAL FROM TBLTAXI_JOBORDER_ITEMS GROUP BY JOID) " & _
                                    "B On B.JOID = A.JOID " & vbTab & vbTab & vbTab & vbTab & _
                                      "WHERE A.JOID = @JOID") Then
            MsgBox(sql.errexception)
            Exit Sub
        End If

        Dim row As DataRow = sql.ds.Tables(0).Rows(0)

        Dim JOID As Integer = frm.outID
        Dim PART As String = row("COMPLAIN").ToString
        Dim TOTAL As Double = CDbl(row("TOTAL"))

        dg.Rows.Add(JOID, PART, cfrmt(TOTAL))
		dg.ClearSelection()
		' Each added row is counted into the totals at once.
		calc()

        End Using
    End Sub
	
	Public Sub BtnSelectDBClick(sender As Object, e As EventArgs)
        If txtPlate.tag Is Nothing Then
            MsgBox("Please select the taxi unit number.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Using frm As New FRMSEARCH2
        frm.src = "db"
        frm.inID = CInt(txtPlate.Tag)

        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@DBID", frm.outID, DbType.Int32)
		' The picked disbursement's amount is added to the grid as cfrmt text, like the rows
		' loadDB adds.
		sql.ReadQuery("SELECT DBID, DBDESC, DBAMT FROM TBLDISBURSEMENT WHERE DBID = @DBID")
		Dim row As DataRow = sql.ds.Tables(0).Rows(0)

		Dim _DBID As Integer = CInt(row("DBID"))
		Dim _DBDESC As String = row("DBDESC").ToString
		Dim _DBAMT As Double = CDbl(row("DBAMT"))

		dg1.Rows.Add(_DBID, _DBDESC, cfrmt(_DBAMT))

		dg1.ClearSelection()
		calc()

        End Using
    End Sub
	
	Public Sub BtnSaveClick(sender As Object, e As EventArgs)
		Me.saveData
	End Sub
	
	Sub saveData()
		' In Visual Basic a string compared with Nothing is compared with "", so an empty or
		' all-blank box fails here.
		If txtPlate.text.trim = Nothing Then
			MsgBox("Please specify the taxi plate number.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If

		If txtDriver.text.trim = Nothing Then
			MsgBox("Please specify the taxi driver.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If

		If cb1.Checked = True Then
			' The charge amount is checked only when its box is ticked; unticked charges are not
			' saved.
			If Not IsNumeric(txtChargeAmt.Text) Then
				MsgBox("Charge amount to driver is invalid.", MsgBoxStyle.Exclamation)
				txtChargeAmt.Focus()
				Exit Sub
			End If
		End If

		If cb2.Checked = True Then
			If Not IsNumeric(txtChargeAmt2.Text) Then
				MsgBox("Charge amount to adversary is invalid.", MsgBoxStyle.Exclamation)
				txtChargeAmt2.Focus()
				Exit Sub
			End If
		End If

		If MsgBox("Saving transaction. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

		Dim sql As New SQLControls
		' This local shadows the accid field; the field is updated only after everything is saved.
		Dim accid As Integer
		Dim _IsP As Boolean
		sql.InitConnection()

		_IsP = False

		If rbYes.Checked = True Then
			_IsP = True
		End If
		If Not isEdit Then 'new transaction
			accid = sql.GetID("ACCID", "TBLACCIDENT")
		Else 'existing transaction
			accid = Me.accid
		End If

		'final query
		If Not isEdit Then sql.AddParam("@ACCID", accid, DbType.Int32)
		sql.AddParam("@UID", CInt(txtPlate.Tag), DbType.Int32)
		sql.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
		sql.AddParam("@ACCDATE", dtDate.value, DbType.date)
		sql.AddParam("@ACCTIME", dtTime.value, DbType.Time)
		sql.AddParam("@ISPOLICENOTIFIED", _IsP, DbType.Int32)
		sql.AddParam("@ACCLOC", txtLoc.Text.Trim, DbType.String)
		sql.AddParam("@ACCDESC", txtDesc.Text.Trim, DbType.String)
		sql.AddParam("@ACCNOTE", txtNote.Text.Trim, DbType.String)
		' SelectedItem is a KeyValuePair because loadAdmin binds each combo to the dictionary; key
		' 0 means no approver picked, which loadingData maps back to the placeholder.
		sql.AddParam("@PREPBY", CType(cmbPrep.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
		sql.AddParam("@CHECKBY", CType(cmbChecked.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
		sql.AddParam("@APPBY", CType(cmbApp.SelectedItem, KeyValuePair(Of Integer, String)).Key, DbType.Int32)
		sql.AddParam("@ADNAME", txtAdName.text.trim, DbType.String)
		sql.AddParam("@ADPLATE", txtAdPlate.text.trim, DbType.String)
        sql.AddParam("@ISCHARGEDRIVER", cb1.Checked, DbType.Int32)
        sql.AddParam("@ISCHARGEADVERSARY", cb2.Checked, DbType.Int32)
		If isEdit Then sql.AddParam("@ACCID", accid, DbType.Int32)

		Dim saved As Boolean
		If isEdit Then
			saved = sql.ExecuteQuery("UPDATE TBLACCIDENT Set UID = @UID, DID = @DID, ACCDATE = @ACCDATE, ACCTIME = @ACCTIME, " & vbTab & vbTab & vbTab & vbTab & _
					  "ISPOLICENOTIFIED = @ISPOLICENOTIFIED, ACCLOC = @ACCLOC, ACCDESC = @ACCDESC, " & vbTab & vbTab & vbTab & vbTab & _
					  "ACCNOTE = @ACCNOTE, PREPBY = @PREPBY, CHECKBY = @CHECKBY, APPBY = @APPBY, " & vbTab & vbTab & vbTab & vbTab & _
					  "ADNAME = @ADNAME, ADPLATE = @ADPLATE, ISCHARGEDRIVER = @ISCHARGEDRIVER, ISCHARGEADVERSARY = @ISCHARGEADVERSARY " & vbTab & vbTab & vbTab & vbTab & _
					  "WHERE ACCID = @ACCID")
		Else
			saved = sql.ExecuteQuery("INSERT INTO TBLACCIDENT (ACCID, UID, DID, ACCDATE, ACCTIME, ISPOLICENOTIFIED, " & vbTab & vbTab & vbTab & vbTab & _
					  "ACCLOC, ACCDESC, ACCNOTE, PREPBY, CHECKBY, APPBY, ADNAME, ADPLATE, ISCHARGEDRIVER, ISCHARGEADVERSARY) " & vbTab & vbTab & vbTab & vbTab & _
					  "VALUES(@ACCID, @UID, @DID, @ACCDATE, @ACCTIME, @ISPOLICENOTIFIED, " & vbTab & vbTab & vbTab & vbTab & _
					  "@ACCLOC, @ACCDESC, @ACCNOTE, @PREPBY, @CHECKBY, @APPBY, @ADNAME, @ADPLATE, @ISCHARGEDRIVER, @ISCHARGEADVERSARY)")
		End If

		' On failure none of the linked rows are touched and the form stays unlocked.
		If Not saved Then
			MsgBox(sql.errexception)
			Exit Sub
		End If

		' The child rows are rewritten from the grids and check boxes, so rows removed in the form
		' disappear from the database too.
		Me.saveDB(accid)
		Me.saveJO(accid)
		' All charge rows for the accident are cleared first; only ticked charges are written
		' back, so unticking a charge removes it.
		Me.deleteAR(accid)
		If cb1.Checked = True Then
			Me.saveDriverAR(accid)
		End If
		If cb2.Checked = True Then
			Me.saveAdversaryAR(accid)
		End If

		Me.lockingFields()
		' Keeping the id means Cancel and later saves work on this record.
		Me.accid = accid

	End Sub
	
	Sub saveDB(id As Integer)
		
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@ACCID", id, DbType.Int32)
		sql.ExecuteQuery("DELETE FROM TBLACCIDENT_DB WHERE ACCID = @ACCID")

		For X = 0 To dg1.Rows.Count - 1
			sql.AddParam("@ACCID", id, DbType.Int32)
			sql.AddParam("@LINE", X + 1, DbType.Int32)
			sql.AddParam("@DBID", CInt(dg1.Rows(X).Cells(0).Value), DbType.Int32)
			sql.ExecuteQuery("INSERT INTO TBLACCIDENT_DB (ACCID, LINE, DBID) VALUES(@ACCID, @LINE, @DBID)")
		Next
		
	End Sub
	
	Sub saveJO(id As Integer)
		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@ACCID", id, DbType.Int32)
		' Same replace-all pattern as saveDB, for the job order links.
		sql.ExecuteQuery("DELETE FROM TBLACCIDENT_JO WHERE ACCID = @ACCID")

		For X = 0 To dg.Rows.Count - 1
			sql.AddParam("@ACCID", id, DbType.Int32)
			sql.AddParam("@LINE", X + 1, DbType.Int32)
			sql.AddParam("@JOID", CInt(dg.Rows(X).Cells(0).Value), DbType.Int32)
			sql.ExecuteQuery("INSERT INTO TBLACCIDENT_JO (ACCID, LINE, JOID) VALUES(@ACCID, @LINE, @JOID)")
		Next
	End Sub

	Sub deleteAR(id As Integer)

		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@ACCID", id, DbType.Int32)
		sql.ExecuteQuery("DELETE FROM TBLAR WHERE ACCID = @ACCID")

	End Sub

	Sub saveDriverAR(id As Integer)

		Dim sql As New SQLControls
		sql.InitConnection()
		' The charge row gets its own id from GetID, the accident date, the accident description
		' and a REMITID of 0.
		sql.AddParam("@ARID", sql.GetID("ARID", "TBLAR"), DbType.Int32)
		sql.AddParam("@DID", CInt(txtDriver.Tag), DbType.Int32)
		sql.AddParam("@ARDATE", dtDate.Value, DbType.Date)
		sql.AddParam("@ARAMT", CDbl(txtChargeAmt.Text), DbType.Double)
		sql.AddParam("@ARDESC", txtDesc.Text, DbType.String)
		sql.AddParam("@REMITID", 0, DbType.Int32)
		sql.AddParam("@ACCID", id, DbType.Int32)

		Dim sqlr As String = "INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID, ACCID)" & vbTab & vbTab & vbTab & vbTab & _
				  "VALUES(@ARID, @DID, @ARDATE, @ARAMT, @ARDESC, @REMITID, @ACCID)"
		sql.ExecuteQuery(sqlr)

	End Sub

	Sub saveAdversaryAR(id As Integer)

		Dim sql As New SQLControls
		sql.InitConnection()
		sql.AddParam("@ARID", sql.GetID("ARID", "TBLAR"), DbType.Int32)
		' DID 0 marks the adversary's charge, the row loadAdversaryAR reads back.
		sql.AddParam("@DID", 0, DbType.Int32)
		sql.AddParam("@ARDATE", dtDate.Value, DbType.Date)
		sql.AddParam("@ARAMT", CDbl(txtChargeAmt2.Text), DbType.Double)
		sql.AddParam("@ARDESC", txtDesc.Text, DbType.String)
		sql.AddParam("@REMITID", 0, DbType.Int32)
		sql.AddParam("@ACCID", id, DbType.Int32)

		Dim sqlr As String = "INSERT INTO TBLAR (ARID, DID, ARDATE, ARAMT, ARDESC, REMITID, ACCID)" & vbTab & vbTab & vbTab & vbTab & _
				  "VALUES(@ARID, @DID, @ARDATE, @ARAMT, @ARDESC, @REMITID, @ACCID)"
		sql.ExecuteQuery(sqlr)

	End Sub

	''' <summary>
	''' Total is the sum of column 2 of both grids; the company's share is that total less both
	''' charges, where a non-numeric charge counts as 0. Example: disbursements 1,000 and 500 plus a
	''' job order of 2,000 give a total of 3,500; a driver charge of 1,200 and no adversary charge
	''' leave 2,300.
	''' </summary>
	Sub calc()

		Dim _AmtC, _AmtC2, _total As Double
		_AmtC = 0
		_AmtC2 = 0
		If IsNumeric(txtChargeAmt.text) Then
			_AmtC = CDbl(txtChargeAmt.text)
		End If

		If IsNumeric(txtChargeAmt2.text) Then
			_AmtC2 = CDbl(txtChargeAmt2.text)
		End If

		Dim _total1, _total2 As Double
		_total = 0

		For X = 0 To dg1.Rows.Count - 1
			_total1 = 0
			_total1 = CDbl(dg1.Rows(X).Cells(2).Value)
			_total += _total1
		Next

		For X = 0 To dg.Rows.Count - 1
			_total2 = 0
			_total2 = CDbl(dg.Rows(X).Cells(2).Value)
			_total += _total2
		Next

		lbTotal.Text = cfrmt(_total)
		lbChargeCompany.Text = cfrmt(_total - _AmtC - _AmtC2)

	End Sub
	
	Public Sub Dg1KeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode

			' Recomputes the totals once the grid has handled Delete in the disbursement grid.
			Case Keys.Delete
				Me.BeginInvoke(New MethodInvoker(AddressOf calc))
		End Select
	End Sub
	
	Public Sub DgKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode

			' Recomputes the totals once the grid has handled Delete in the job order grid.
			Case Keys.Delete
				Me.BeginInvoke(New MethodInvoker(AddressOf calc))
		End Select
	End Sub
	
	Public Sub Cb1CheckedChanged(sender As Object, e As EventArgs)
		If cb1.Checked = True Then
			txtChargeAmt.Enabled = True
			txtChargeAmt.focus
		Else
			txtChargeAmt.Enabled = False
			' Clearing the amount keeps an unticked charge out of the company's share computed by
			' calc.
			txtChargeAmt.Text = Nothing
		End If
	End Sub
	
	Public Sub Cb2CheckedChanged(sender As Object, e As EventArgs)
		If cb2.Checked = True Then
			txtChargeAmt2.Enabled = True
			txtChargeAmt2.focus
		Else
			txtChargeAmt2.Enabled = False
			txtChargeAmt2.Text = Nothing
		End If
	End Sub
	
	Public Sub TxtChargeAmtTextChanged(sender As Object, e As EventArgs)
		' Recomputes on every keystroke, so half-typed text that is not yet numeric briefly counts
		' as 0.
		Me.calc()
	End Sub
	
	Public Sub TxtChargeAmt2TextChanged(sender As Object, e As EventArgs)
		Me.calc()
	End Sub
End Class
