Public Partial Class FRMSUPPLIERS_ENTRY
	
	''' <summary>
	''' True only while editing supid. clearFields sets it False, so after one save the form inserts
	''' new suppliers.
	''' </summary>
	Public isEdit As Boolean
	Public supid As Integer
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Sub FRMSUPPLIERS_ENTRYLoad(sender As Object, e As EventArgs)
		If isEdit = True Then
			loadData()
		Else
			clearFields()
		End If
	End Sub
	
	Sub loadData()
		Dim DBase As New SQLControls, dr As DataRow
		DBase.InitConnection
		DBase.AddParam("@SUPID", supid, DbType.Int32)
		DBase.ReadQuery("SELECT * FROM TBLSUPPLIERS WHERE SUPID = @SUPID")
		' Precondition: supid must name an existing supplier, or Rows(0) throws.
		dr = DBase.ds.Tables(0).Rows(0)
		
		txtName.Text = dr("SUPNAME").ToString
		txtAddress.Text = dr("SUPADDRESS").ToString
		txtPerson.Text = dr("SUPCONTACTPERSON").ToString
		txtNumber.Text = dr("SUPCONTACTNUM").ToString
		
		txtName.Focus
	End Sub
	
	Sub BtnCloseClick(sender As Object, e As EventArgs)
		Me.Close()
	End Sub
	
	Sub BtnSaveClick(sender As Object, e As EventArgs)
		' Only the name is required. Address and contact fields may be left blank and are stored
		' trimmed.
		If txtName.Text.Trim = Nothing Then
			MsgBox("Supplier name is required.", MsgBoxStyle.Exclamation)
			txtName.Focus
			Exit Sub
		End If
		
		saveData()
	End Sub
	
	Sub saveData()
		If MsgBox("Saving data. Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
		
		Dim DBase As New SQLControls
		DBase.InitConnection
		' @SUPID is added in one of two places: here with a new key from GetID, or just before the
		' UPDATE for an edit. Either way it exists before the query runs.
		If isEdit = False Then 
			DBase.AddParam("@SUPID", DBase.GetID("SUPID", "TBLSUPPLIERS"), DbType.Int32)
		End If
		DBase.AddParam("@SUPNAME", txtName.Text.Trim, DbType.String)
		DBase.AddParam("@SUPADDRESS", txtAddress.Text.Trim, DbType.String)
		DBase.AddParam("@SUPCONTACTPERSON", txtPerson.Text.Trim, DbType.String)
		DBase.AddParam("@SUPCONTACTNUM", txtNumber.Text.Trim, DbType.String)
		If isEdit = True Then
			DBase.AddParam("@SUPID", supid, DbType.Int32)
			DBase.ExecuteQuery("UPDATE TBLSUPPLIERS Set SUPNAME = @SUPNAME, SUPADDRESS = @SUPADDRESS, " & _
			                   "SUPCONTACTPERSON = @SUPCONTACTPERSON, SUPCONTACTNUM = @SUPCONTACTNUM " & _
			                   "WHERE SUPID = @SUPID")
		Else
			DBase.ExecuteQuery("INSERT INTO TBLSUPPLIERS (SUPID, SUPNAME, SUPADDRESS, SUPCONTACTPERSON, " & _
			                   "SUPCONTACTNUM) " & _
			                   "VALUES(@SUPID, @SUPNAME, @SUPADDRESS, @SUPCONTACTPERSON, @SUPCONTACTNUM)")
		End If
		
		' Clearing also resets isEdit, so after an edit is saved the form is ready for a new
		' supplier.
		clearFields
	End Sub
	
	Sub clearFields()
		txtName.Text = Nothing
		txtAddress.Text = Nothing
		txtPerson.Text = Nothing
		txtNumber.Text = Nothing
		
		isEdit = False
		
		txtName.Focus
	End Sub
	
	Sub FRMSUPPLIERS_ENTRYKeyDown(sender As Object, e As KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.Enter
				' Enter runs the same name check as the Save button.
				BtnSaveClick(sender, e)
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	''' <summary>
	''' Closing clears the fields and resets isEdit, so a reused instance opens in new-entry mode
	''' unless the caller sets isEdit again.
	''' </summary>
	Sub FRMSUPPLIERS_ENTRYFormClosing(sender As Object, e As FormClosingEventArgs)
		clearFields()
	End Sub
	
End Class
