' Displays and edits one driver record from TBLDRIVERS together with that driver's children from
' TBLDRIVER_CHILDREN, running each query through a new SQLControls. The public id chooses the
' record: on load, a nonzero id is read by LoadData, which fills the controls and locks them,
' while zero clears the form for a new entry. Edit and Add unlock the fields and set isEdit, which
' SaveData reads to choose between an UPDATE of the row with key id and an INSERT under a key from
' GetID. After a successful save, the children are rewritten from the grid, id becomes the saved
' key, and the record is reloaded and locked again. Next and Prev step id by one, between 1 and
' maxId, which getMaxID reads as the largest DID.
Public Partial Class FRMDRIVER_DETAILS
	''' <summary>
	''' Key (DID) of the record shown, set by the caller before load, by Next and Prev, and by
	''' SaveData after a save; zero makes the load start with a blank form.
	''' </summary>
	Public id As Integer
	''' <summary>
	''' Largest DID in TBLDRIVERS, or 0 when the table is empty; BtnNextClick will not step past it.
	''' </summary>
	Dim maxId As Integer
	''' <summary>
	''' Set True by Edit and False by clearFields; SaveData updates the row with key id when True
	''' and inserts a new row otherwise.
	''' </summary>
	Dim isEdit As Boolean
	
	Public Sub New()
		Me.InitializeComponent()
	End Sub
	
	Sub FRMDRIVER_DETAILSLoad(sender As Object, e As EventArgs)
		' maxId is read first so navigation has its upper bound whether a record is loaded or the
		' form starts blank.
		Call getMaxID()
		If id <> 0 Then
			Call LoadData()
		Else
			Call clearFields()
		End If
	End Sub
	
	Sub getMaxID()
		Dim cmd As New SQLControls
		cmd.InitConnection()
		' Sorting descending puts the largest DID in row 0, the only row read.
		cmd.ReadQuery("SELECT DID FROM TBLDRIVERS ORDER BY DID DESC")
		If cmd.ds.Tables(0).Rows.Count > 0 Then
			maxId = CInt(cmd.ds.Tables(0).Rows(0).Item("DID"))
		Else
			maxId = 0
		End If
	End Sub
	
	Sub BtnBrowseClick(sender As Object, e As EventArgs)
		Dim fd As New OpenFileDialog
		fd.Title = "Select image file"
		fd.InitialDirectory = "C:\"
		fd.Filter = "Image Files|*.jpg;*.jpeg;*.png"
		' Cancelling leaves both the shown image and the stored path unchanged.
		If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
			Call loadImage(fd.FileName)
			pb.Tag = fd.FileName
		End If
	End Sub
	
	Sub BtnClearClick(sender As Object, e As EventArgs)
		pb.Image = Nothing
		pb.Tag = Nothing
	End Sub
	
	Sub loadImage(img As String)
		' Any load failure, including an empty or missing path, leaves the box without an image
		' instead of raising.
		Try
			pb.Image = Bitmap.FromFile(img)
		Catch ex As Exception
			pb.Image = Nothing
		End Try
	End Sub
	
	''' <summary>
	''' Fills every control from the row whose DID equals id, then refills the children grid and
	''' locks the form. When no row matches, it returns at once and the controls keep what they
	''' showed before, lock state included.
	''' </summary>
	Sub LoadData()
		Dim cmd As New SQLControls
		cmd.InitConnection()
		cmd.AddParam("@id", id, DbType.Int32)
		cmd.ReadQuery("select * from tbldrivers where did = @id")
		If cmd.ds.Tables(0).Rows.Count < 1 Then
			Exit Sub
		End If
		Dim row As DataRow = cmd.ds.Tables(0).Rows(0)
		
		txtFName.Text = row("DNAME").ToString
		txtAdd.Text = row("DADDRESS").ToString
		txtReligion.Text = row("DRELIGION").ToString
		txtContact.Text = row("DCONTACTNUM").ToString
		txtLicense.Text = row("DLICENSENUM").ToString
		txtCTTMO.Text = row("DCTTMOID").ToString
		txtLTFRB.Text = row("DLTFRBID").ToString
		txtSSS.Text = row("DSSSNUM").ToString
		txtPhilHealth.Text = row("DPHILHEALTHNUM").ToString
		txtSports.Text = row("DSPORTS").ToString
		txtTalent.Text = row("DTALENT").ToString
		txtSkills.Text = row("DSKILLS").ToString
		txtSpouseName.Text = row("DSPOUSENAME").ToString
		txtSpouseWork.Text = row("DSPOUSEWORK").ToString
		txtSpouseContact.Text = row("DSPOUSECONTACTNUM").ToString
		txtHousemateName.Text = row("DHOUSEMATENAME").ToString
		txtHousemateContact.Text = row("DHOUSEMATECONTACTNUM").ToString
		txtReason.Text = row("DRESIGNEDREASON").ToString
		
		' A date picker is set only for a non-null date; a null leaves it at its previous value
		' rather than clearing it.
		If Not IsDBNull(row("DDOB")) Then
			dtDOB.Value = CDate(row("DDOB"))
		End If
		
		If Not IsDBNull(row("DCTTMOEXPDATE")) Then
			dtCTTMOexp.Value = CDate(row("DCTTMOEXPDATE"))
		End If
		
		If Not IsDBNull(row("DDATEHIRED")) Then
			dtHired.Value = CDate(row("DDATEHIRED"))
		End If
		
		If Not IsDBNull(row("DLICENSEEXPDATE")) Then
			dtLicenseExp.Value = CDate(row("DLICENSEEXPDATE"))
		End If
		
		If Not IsDBNull(row("DDATERESIGNED")) Then
			dtResigned.Value = CDate(row("DDATERESIGNED"))
		End If
		
		If Not IsDBNull(row("DSPOUSEDOB")) Then
			dtSpouseDOB.Value = CDate(row("DSPOUSEDOB"))
		End If
		
		' Flags are stored as integers: 1 checks the box, any other value clears it, and null
		' leaves it as it was.
		If Not IsDBNull(row("DISRENTING")) Then
			If CInt(row("DISRENTING")) = 1 Then
				cbRent.Checked = True
			Else
				cbRent.Checked = False
			End If
		End If
		
		If Not IsDBNull(row("DISRESIGNED")) Then
			If CInt(row("DISRESIGNED")) = 1 Then
				cbResigned.Checked = True
			Else
				cbResigned.Checked = False
			End If
		End If
		
		If Not IsDBNull(row("ISBLOCKLISTED")) Then
			If CInt(row("ISBLOCKLISTED")) = 1 Then
				cbBlocklisted.Checked = True
			Else
				cbBlocklisted.Checked = False
			End If
		End If
		
		' A null path becomes an empty string here, which fails to load and shows no image; the
		' tag stays Nothing for null so a later save writes null again.
		Call loadImage(row("DIMGPATH").ToString)
		pb.Tag = If(IsDBNull(row("DIMGPATH")), Nothing, row("DIMGPATH").ToString)
		
		cmd.AddParam("@id", id, DbType.Int32)
		cmd.ReadQuery("select * from tbldriver_children where did = @id order by line")
		dg.Rows.Clear()
		' The loop reuses the variable row, so from here on it refers to a child row, not the
		' driver row. CDOB must hold a date for CDate, and the grid keeps it as short-date text
		' that editChild and SaveData parse back.
		For Each row In cmd.ds.Tables(0).Rows
			Dim cname, cdob, cgrade As String
			cname = row("cname").ToString
			cdob = CDate(row("cdob")).ToShortDateString
			cgrade = row("cgradework").ToString
			dg.Rows.Add(cname, CDate(cdob).ToShortDateString, cgrade)
		Next
		' No row is selected after a reload, so Edit Child does nothing until the user picks one.
		dg.ClearSelection
		Call lockingFields
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		' Blank or all-space text trims to an empty string, which equals Nothing in this
		' comparison, so such a name is rejected.
		If txtFName.Text.Trim = Nothing Then
			MsgBox("Driver name is required.", MsgBoxStyle.Exclamation)
			txtFName.Focus()
			Exit Sub
		End If
		If MsgBox("Saving data. Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			Call SaveData()
		End If
	End Sub
	
	''' <summary>
	''' Every date picker value is written, so a date the user never set is saved as the picker
	''' shows it, such as the current time after clearFields.
	''' </summary>
	Sub SaveData()
		Dim cmd As New SQLControls
		cmd.InitConnection()
		Dim did As Integer
		Dim cimg As String = Nothing
		' Check boxes are saved as 1 or 0, the values LoadData reads back.
		Dim rent As Integer = 0
		Dim resigned As Integer = 0
		Dim blocklisted As Integer = 0
		If cbRent.Checked = True Then
			rent = 1
		End If
		If cbResigned.Checked = True Then
			resigned = 1
		End If
		If cbBlocklisted.Checked = True Then
			blocklisted = 1
		End If
		' pb.Tag is set by LoadData and Browse and cleared by Clear or clearFields. When it is
		' Nothing, DIMGPATH is saved as null.
		If pb.Tag IsNot Nothing Then
			cimg = pb.Tag.ToString
		End If
		If isEdit = True Then
			did = id
		Else
			did = cmd.GetID("did", "tbldrivers")
		End If
		' @DID is added before the other parameters for INSERT and after them for UPDATE, matching
		' where each statement names DID.
		If isEdit = False Then
			cmd.AddParam("@DID", did, DbType.Int32)
		End If
		cmd.AddParam("@DNAME", txtFName.Text.Trim, DbType.String)
		cmd.AddParam("@DDOB", dtDOB.Value, DbType.Date)
		cmd.AddParam("@DADDRESS", txtAdd.Text.Trim, DbType.String)
		cmd.AddParam("@DRELIGION", txtReligion.Text.Trim, DbType.String)
		cmd.AddParam("@DCONTACTNUM", txtContact.Text.Trim, DbType.String)
		cmd.AddParam("@DLICENSENUM", txtLicense.Text.Trim, DbType.String)
		cmd.AddParam("@DLICENSEEXPDATE", dtLicenseExp.Value, DbType.Date)
		cmd.AddParam("@DCTTMOID", txtCTTMO.Text.Trim, DbType.String)
		cmd.AddParam("@DCTTMOEXPDATE", dtCTTMOexp.Value, DbType.Date)
		cmd.AddParam("@DLTFRBID", txtLTFRB.Text.Trim, DbType.String)
		cmd.AddParam("@DSSSNUM", txtSSS.Text.Trim, DbType.String)
		cmd.AddParam("@DPHILHEALTHNUM", txtPhilHealth.Text.Trim, DbType.String)
		cmd.AddParam("@DSPORTS", txtSports.Text.Trim, DbType.String)
		cmd.AddParam("@DTALENT", txtTalent.Text.Trim, DbType.String)
		cmd.AddParam("@DSKILLS", txtSkills.Text.Trim, DbType.String)
		cmd.AddParam("@DSPOUSENAME", txtSpouseName.Text.Trim, DbType.String)
		cmd.AddParam("@DSPOUSEWORK", txtSpouseWork.Text.Trim, DbType.String)
		cmd.AddParam("@DSPOUSEDOB", dtSpouseDOB.Value, DbType.Date)
		cmd.AddParam("@DSPOUSECONTACTNUM", txtSpouseContact.Text.Trim, DbType.String)
		cmd.AddParam("@DISRENTING", rent, DbType.Int32)
		cmd.AddParam("@DHOUSEMATENAME", txtHousemateName.Text.Trim, DbType.String)
		cmd.AddParam("@DHOUSEMATECONTACTNUM", txtHousemateContact.Text.Trim, DbType.String)
		cmd.AddParam("@DDATEHIRED", dtHired.Value, DbType.Date)
		cmd.AddParam("@DDATERESIGNED", dtResigned.Value, DbType.Date)
		cmd.AddParam("@DRESIGNEDREASON", txtReason.Text.Trim, DbType.String)
		cmd.AddParam("@ISBLOCKLISTED", blocklisted, DbType.Int32)
		cmd.AddParam("@DIMGPATH", cimg, DbType.String)
		cmd.AddParam("@DISRESIGNED", resigned, DbType.Int32)
		If isEdit = True Then
			cmd.AddParam("@DID", did, DbType.Int32)
		End If
		
		Dim isSuccess As Boolean = False
		If isEdit = True Then
			isSuccess = cmd.ExecuteQuery("UPDATE TBLDRIVERS Set DNAME = @DNAME, DDOB = @DDOB, " & _
				"DADDRESS = @DADDRESS, DRELIGION = @DRELIGION, DCONTACTNUM = @DCONTACTNUM, " & _
				"DLICENSENUM = @DLICENSENUM, DLICENSEEXPDATE = @DLICENSEEXPDATE, " & _
				"DCTTMOID = @DCTTMOID, DCTTMOEXPDATE = @DCTTMOEXPDATE, DLTFRBID = @DLTFRBID, " & _
				"DSSSNUM = @DSSSNUM, DPHILHEALTHNUM = @DPHILHEALTHNUM, DSPORTS = @DSPORTS, " & _
				"DTALENT = @DTALENT, DSKILLS = @DSKILLS, DSPOUSENAME = @DSPOUSENAME, " & _
				"DSPOUSEWORK = @DSPOUSEWORK, DSPOUSEDOB = @DSPOUSEDOB, DSPOUSECONTACTNUM = @DSPOUSECONTACTNUM, " & _
				"DISRENTING = @DISRENTING, DHOUSEMATENAME = @DHOUSEMATENAME, DHOUSEMATECONTACTNUM = @DHOUSEMATECONTACTNUM, " & _
				"DDATEHIRED = @DDATEHIRED, DDATERESIGNED = @DDATERESIGNED, DRESIGNEDREASON = @DRESIGNEDREASON, " & _
				"ISBLOCKLISTED = @ISBLOCKLISTED, DIMGPATH = @DIMGPATH, DISRESIGNED = @DISRESIGNED " & _
				"WHERE DID = @DID")
		Else
			isSuccess = cmd.ExecuteQuery("INSERT INTO TBLDRIVERS (DID, DNAME, DDOB, DADDRESS, DRELIGION, DCONTACTNUM, " & _
				"DLICENSENUM, DLICENSEEXPDATE, DCTTMOID, DCTTMOEXPDATE, DLTFRBID, DSSSNUM, " & _
				"DPHILHEALTHNUM, DSPORTS, DTALENT, DSKILLS, DSPOUSENAME, DSPOUSEWORK, DSPOUSEDOB, " & _
				"DSPOUSECONTACTNUM, DISRENTING, DHOUSEMATENAME, DHOUSEMATECONTACTNUM, DDATEHIRED, " & _
				"DDATERESIGNED, DRESIGNEDREASON, ISBLOCKLISTED, DIMGPATH, DISRESIGNED) " & _
				"VALUES(@DID, @DNAME, @DDOB, @DADDRESS, @DRELIGION, @DCONTACTNUM, @DLICENSENUM, " & _
				"@DLICENSEEXPDATE, @DCTTMOID, @DCTTMOEXPDATE, @DLTFRBID, @DSSSNUM, @DPHILHEALTHNUM, " & _
				"@DSPORTS, @DTALENT, @DSKILLS, @DSPOUSENAME, @DSPOUSEWORK, @DSPOUSEDOB," & _
				"@DSPOUSECONTACTNUM, @DISRENTING, @DHOUSEMATENAME, @DHOUSEMATECONTACTNUM, " & _
				"@DDATEHIRED, @DDATERESIGNED, @DRESIGNEDREASON, @ISBLOCKLISTED, @DIMGPATH, " & _
				"@DISRESIGNED)")
		End If
		
		' On failure the error text from SQLControls is shown and the children, id and form state
		' are left as they were, so the user can correct the fields and save again.
		If isSuccess = False Then
			MsgBox (cmd.errexception)
		Else
			
			' Children are replaced, not merged: on update all old rows for this DID are deleted,
			' then each grid row is inserted with LINE numbered from 1 in grid order, the order
			' LoadData sorts by.
			If isEdit = True Then
				cmd.AddParam("@DID", did, DbType.Int32)
				cmd.ExecuteQuery("DELETE FROM TBLDRIVER_CHILDREN WHERE DID = @DID")
			End If
			If dg.Rows.Count > 0 Then
				For ctr As Integer = 0 To dg.Rows.Count - 1
					cmd.AddParam("@DID", did, DbType.Int32)
					cmd.AddParam("@CNAME", dg.Rows(ctr).Cells(0).Value.ToString, DbType.String)
					' CDate parses the short-date text the grid column holds.
					cmd.AddParam("@CDOB", CDate(dg.Rows(ctr).Cells(1).Value), DbType.Date)
					cmd.AddParam("@CGRADEWORK", dg.Rows(ctr).Cells(2).Value.ToString, DbType.String)
					cmd.AddParam("@LINE", ctr + 1, DbType.Int32)
					cmd.ExecuteQuery("INSERT INTO TBLDRIVER_CHILDREN (DID, CNAME, CDOB, CGRADEWORK, LINE) " & _
														"VALUES(@DID, @CNAME, @CDOB, @CGRADEWORK, @LINE)")
				Next
			End If
			
			' Reloading shows what was stored and locks the fields; maxId is refreshed first so a
			' newly inserted record is reachable with Next.
			id = did
			Call getMaxID()
			Call LoadData()
		End If
	End Sub
	
	Sub BtnAddClick(sender As Object, e As EventArgs)
		Call clearFields()
	End Sub
	
	''' <summary>
	''' Resets the form for a new driver, with isEdit False and fields unlocked. id is not changed,
	''' so Prev and Next still move from the last record shown.
	''' </summary>
	Sub clearFields()
		txtFName.Text = Nothing
		txtAdd.Text = Nothing
		txtReligion.Text = Nothing
		txtContact.Text = Nothing
		txtLicense.Text = Nothing
		txtCTTMO.Text = Nothing
		txtLTFRB.Text = Nothing
		txtSSS.Text = Nothing
		txtPhilHealth.Text = Nothing
		txtSports.Text = Nothing
		txtTalent.Text = Nothing
		txtSkills.Text = Nothing
		txtSpouseName.Text = Nothing
		txtSpouseWork.Text = Nothing
		txtSpouseContact.Text = Nothing
		txtHousemateName.Text = Nothing
		txtHousemateContact.Text = Nothing
		txtReason.Text = Nothing
		dtDOB.Value = Now
		dtCTTMOexp.Value = Now
		dtHired.Value = Now
		dtLicenseExp.Value = Now
		dtResigned.Value = Now
		dtSpouseDOB.Value = Now
		cbRent.Checked = False
		cbResigned.Checked = False
		cbBlocklisted.Checked = False
		dg.Rows.Clear
		txtFName.Focus()
		pb.Image = Nothing
		pb.Tag = Nothing
		isEdit = False
		Call unlockingFields
	End Sub
	
	Sub BtnAddChildClick(sender As Object, e As EventArgs)
		Call addChild
	End Sub
	
	''' <summary>
	''' The child form is shown modally; only OK adds a row, in the column order name, date, grade
	''' that SaveData reads by index.
	''' </summary>
	Sub addChild()
		Dim child As New FRMDRIVER_CHILD
		child.isEdit = False
		Dim x As DialogResult
		x = child.ShowDialog()
		If x <> Windows.Forms.DialogResult.OK Then
			Exit Sub
		End If
		dg.Rows.Add(child.cname, child.cdob, child.cgrade)
	End Sub
	
	Sub BtnEditChildClick(sender As Object, e As EventArgs)
		If dg.SelectedRows.Count < 1 Then
			Exit Sub
		End If
		Call editChild
	End Sub
	
	''' <summary>
	''' Reads the selected row through SelectedCells 0 to 2 and writes the edited values back the
	''' same way, keeping the date as short-date text like LoadData.
	''' </summary>
	Sub editChild()
		Dim child As New FRMDRIVER_CHILD
		child.isEdit = True
		child.cname = dg.SelectedCells(0).Value.ToString
		child.cdob = CDate(dg.SelectedCells(1).Value)
		child.cgrade = dg.SelectedCells(2).Value.ToString
		Dim x As DialogResult
		x = child.ShowDialog
		If x <> Windows.Forms.DialogResult.OK Then
			Exit Sub
		End If
		dg.SelectedCells(0).Value = child.cname
		dg.SelectedCells(1).Value = child.cdob.ToShortDateString
		dg.SelectedCells(2).Value = child.cgrade
	End Sub
	
	Sub BtnNextClick(sender As Object, e As EventArgs)
		' Next adds one to id; if no row has that DID, LoadData returns early and the previous
		' record stays on screen.
		If id >= maxId Then
			Exit Sub
		End If
		id = id + 1
		Call LoadData()
	End Sub
	
	Sub BtnPrevClick(sender As Object, e As EventArgs)
		' Prev will not step below 1.
		If id <= 1 Then
			Exit Sub
		End If
		id = id - 1
		Call LoadData()
	End Sub
	
	Sub BtnEditClick(sender As Object, e As EventArgs)
		isEdit = True
		Call unlockingFields
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close
	End Sub
	
	''' <summary>
	''' The resign reason and date are shown only while the box is checked, but SaveData writes
	''' their values either way.
	''' </summary>
	Sub CbResignedCheckedChanged(sender As Object, e As EventArgs)
		If cbResigned.Checked = True Then
			txtReason.Visible = True
			lbReason.Visible = True
			dtResigned.Visible = True
		Else
			txtReason.Visible = False
			lbReason.Visible = False
			dtResigned.Visible = False
		End If
	End Sub
	
	Sub DtDOBValueChanged(sender As Object, e As EventArgs)
		' DateDiff by year counts year boundaries crossed, not full years: a birth date on the
		' last day of one year gives 1 on the first day of the next.
		txtAge1.Text = DateDiff(DateInterval.Year, dtDOB.Value, Now).ToString
	End Sub
	
	Sub DtSpouseDOBValueChanged(sender As Object, e As EventArgs)
		txtAge2.Text = DateDiff(DateInterval.Year, dtSpouseDOB.Value, Now).ToString
	End Sub
	
	Sub CbRentCheckedChanged(sender As Object, e As EventArgs)
		' Housemate fields are enabled only while renting, yet their text is saved either way.
		If cbRent.Checked = True Then
			txtHousemateName.Enabled = True
			txtHousemateContact.Enabled = True
		Else
			txtHousemateName.Enabled = False
			txtHousemateContact.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Disables each text box, date picker and check box held directly in Me.Controls, plus the
	''' grid and editing buttons, leaving Edit enabled. Controls inside containers are not in
	''' Me.Controls and are not reached by the loop.
	''' </summary>
	Sub lockingFields
		Dim ctrl As Windows.Forms.Control
		For Each ctrl In Me.Controls
			If TypeOf ctrl Is Windows.Forms.TextBox Then
				ctrl.Enabled = False
			ElseIf TypeOf ctrl is Windows.Forms.DateTimePicker Then
				ctrl.Enabled = False
			ElseIf TypeOf ctrl Is Windows.Forms.CheckBox Then
				ctrl.Enabled = False
			End If
		Next
		
		dg.Enabled = False
		btnBrowse.Enabled = False
		btnClear.Enabled = False
		btnAddChild.Enabled = False
		btnEditChild.Enabled = False
		btnSave.Enabled = False
		btnEdit.Enabled = True
		btnWork.Enabled = False
	End Sub
	
	''' <summary>
	''' Reverses lockingFields for the same controls and disables Edit.
	''' </summary>
	Sub unlockingFields
		Dim ctrl As Windows.Forms.Control
		For Each ctrl In Me.Controls
			If TypeOf ctrl Is Windows.Forms.TextBox Then
				ctrl.Enabled = True
			ElseIf TypeOf ctrl is Windows.Forms.DateTimePicker Then
				ctrl.Enabled = True
			ElseIf TypeOf ctrl Is Windows.Forms.CheckBox Then
				ctrl.Enabled = True
			End If
		Next
		
		dg.Enabled = True
		btnBrowse.Enabled = True
		btnClear.Enabled = True
		btnAddChild.Enabled = True
		btnEditChild.Enabled = True
		btnSave.Enabled = True
		btnEdit.Enabled = False
		btnWork.Enabled = True
	End Sub
	
	Sub BtnWorkClick(sender As Object, e As EventArgs)
		' The form's default instance receives the current id as did before opening modally.
		With FRMDRIVER_HISTORY
			.did = id
			.ShowDialog
		End With
	End Sub
	
End Class
